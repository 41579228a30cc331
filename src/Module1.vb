Imports System.Security.Cryptography
Imports System.IO

Module Module1

    Function Encrypt(ByVal inputString As String, ByVal encryptKey As String) As String
        ' Declarations
        Dim encryptKeyByte() As Byte = Nothing
        Dim returnString As String
        Dim iv() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

        Try
            encryptKeyByte = System.Text.Encoding.UTF8.GetBytes(Right(encryptKey.PadRight(8), 8))
            ' transform string to Byte array
            Dim inputByteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(inputString)
            Dim resultMS As MemoryStream = New MemoryStream
            Using desCsp As DESCryptoServiceProvider = New DESCryptoServiceProvider, _
               encryptor As ICryptoTransform = desCsp.CreateEncryptor(encryptKeyByte, iv), _
               cs As CryptoStream = New CryptoStream(resultMS, encryptor, CryptoStreamMode.Write)
                cs.Write(inputByteArray, 0, inputByteArray.Length)
                cs.FlushFinalBlock()
            End Using

            returnString = Convert.ToBase64String(resultMS.ToArray())
        Catch ex As Exception
            Throw New Exception(ex.Message)          ' trigger the error message
        End Try

        Return returnString
    End Function

    Function Decrypt(ByVal inputString As String, ByVal decryptKey As String) As String
        ' Declarations
        Dim returnString As String
        Dim decryptKeyByte() As Byte = Nothing
        Dim iv() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Dim ByteInput(inputString.Length) As Byte
        Try
            decryptKeyByte = System.Text.Encoding.UTF8.GetBytes(Right(decryptKey.PadRight(8), 8))
            ' transform string to Byte
            Dim desCsp As DESCryptoServiceProvider = New DESCryptoServiceProvider
            ByteInput = Convert.FromBase64String(inputString)
            Dim ms As MemoryStream = New MemoryStream
            Dim cs As CryptoStream = New CryptoStream(ms, _
                desCsp.CreateDecryptor(decryptKeyByte, iv), _
                CryptoStreamMode.Write)
            cs.Write(ByteInput, 0, ByteInput.Length)
            cs.FlushFinalBlock()
            returnString = System.Text.Encoding.UTF8.GetString(ms.ToArray())

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

        Return returnString
    End Function
End Module
