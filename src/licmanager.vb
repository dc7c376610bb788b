' Shows the main form's request code read-only and writes whatever the user typed into the license
' box to license.lic in the Resources folder under the startup path. After a successful write it
' asks for a restart and closes both this form and the main form. Empty input turns the box red
' and stops, and any later typing resets it to white.
Imports System.IO

Public Class licmanager

    Private Sub Licmanager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtrequest.ReadOnly = True

        txtrequest.Text = gallalia_main.reqcode

    End Sub

    Private Sub Btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click

        Dim t As String = ""

        If txtlicense.Text = "" Then
            txtlicense.BackColor = Color.Red
            Exit Sub
        Else
            t = txtlicense.Text
        End If

        On Error GoTo err

        Dim kfile As String = Application.StartupPath & "\Resources\" & "license.lic"

        ' Opening the writer with only a path overwrites any existing license file rather than
        ' appending.
        Dim objWriter As New System.IO.StreamWriter(kfile)

        Dim stringfile As String = CStr(t)
        objWriter.Write(stringfile)

        objWriter.Close()

        MessageBox.Show("Information updated!" & vbCrLf & vbCrLf & "Please restart program", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Close()
        gallalia_main.Close()

        Exit Sub
err:
        ' On a write failure the form stays open so the user can try again.
        MessageBox.Show("License file error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

    Private Sub Txtlicense_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlicense.TextChanged
        txtlicense.BackColor = Color.White
    End Sub

End Class
