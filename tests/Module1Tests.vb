Imports Xunit

Public Class Module1Tests

    <Fact>
    Public Sub DecryptReturnsWhatEncryptWasGiven()
        ' Mixes non-ASCII characters with the "~" separator, so the round trip must keep both
        ' multibyte text and the separator unchanged.
        Dim text As String = "取得書籍延伸服務密碼~ASP.NET AJAX"
        Assert.Equal(text, Decrypt(Encrypt(text, "ENCRYPTION_KEY_PLACEHOLDER"), "ENCRYPTION_KEY_PLACEHOLDER"))
    End Sub

    <Fact>
    Public Sub DecryptOfTextThatIsNotBase64Throws()
        Assert.Throws(Of Exception)(Function() Decrypt("not base64!", "ENCRYPTION_KEY_PLACEHOLDER"))
    End Sub
End Class
