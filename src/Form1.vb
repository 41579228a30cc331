Imports System.Security.Cryptography
Imports System.Management
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Randomize(DateAndTime.Timer)
        Dim plainText As String
        plainText = Now & "~" & My.Computer.Name & "~" & "ASP.NET AJAX~" & getMACaddress() & "~" & Rnd()
        TextBox1.Text = Encrypt(plainText, "ENCRYPTION_KEY_PLACEHOLDER")

    End Sub

    Function getMACaddress() As String
        Dim strData As String = ""
        Try
            Using mc As ManagementClass = New ManagementClass("Win32_NetworkAdapterConfiguration"), _
               objMOC As ManagementObjectCollection = mc.GetInstances
                Dim objMO As ManagementObject

                For Each objMO In objMOC
                    If objMO("IPEnabled") = True Then
                        strData += objMO("MacAddress").ToString + ";"
                    End If
                Next
            End Using
        Catch ex As Exception
        End Try
        Return strData
    End Function
End Class
