Imports Xunit

Public Class Form1Tests

    <Fact>
    Public Sub ButtonFillsBoxWithCodeOfFiveParts()
        Using form As New Form1()
            form.Show()
            form.Button1.PerformClick()
            Dim code As String = form.TextBox1.Text
            Dim parts() As String = Decrypt(code, "ENCRYPTION_KEY_PLACEHOLDER").Split("~"c)

            Assert.Equal(5, parts.Length)
            Assert.InRange((Now - Date.Parse(parts(0))).TotalSeconds, 0, 60)
            Assert.Equal(My.Computer.Name, parts(1))
            Assert.Equal("ASP.NET AJAX", parts(2))
            ' the MAC part: this machine's up adapters, as `ip link` shows them, each followed by ";"
            Dim upMacs = (From adapter In IO.Directory.GetDirectories("/sys/class/net")
                          Where IO.File.ReadAllText(adapter & "/operstate").Trim() = "up"
                          Select IO.File.ReadAllText(adapter & "/address").Trim().ToUpper() & ";").ToList()
            Assert.NotEmpty(upMacs)
            For Each mac As String In upMacs
                Assert.Contains(mac, parts(3))
            Next
            Assert.Equal(upMacs.Sum(Function(mac) mac.Length), parts(3).Length)
            Assert.InRange(Double.Parse(parts(4)), 0, 1)

            ' Randomize(Timer) seeds from a Single, which moves in steps of some milliseconds: a reader's second click comes later
            Threading.Thread.Sleep(50)
            form.Button1.PerformClick()
            Assert.NotEqual(code, form.TextBox1.Text)
        End Using
    End Sub
End Class
