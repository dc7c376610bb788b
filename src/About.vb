Public Class about

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtinfo.ReadOnly = True

        lblrelease.Text = "Gallalia SDS - Tools " & gallalia_main.version & " " & gallalia_main.build

        ' Only the steps from here on are covered by the handler, so the release label is always
        ' set first.
        On Error GoTo err

        ' Selection formatting affects the text appended after it, so each style is set just
        ' before its AppendText.
        txtinfo.SelectionColor = Color.Black
        txtinfo.SelectionAlignment = HorizontalAlignment.Center
        txtinfo.SelectionFont = New Font(txtinfo.SelectionFont, FontStyle.Bold)
        txtinfo.AppendText("Gallalia SDS - Tools " & gallalia_main.version)
        txtinfo.AppendText(vbCrLf & vbCrLf)

        txtinfo.AppendText(vbCrLf & vbCrLf)

        txtinfo.SelectionAlignment = HorizontalAlignment.Left
        txtinfo.SelectionFont = New Font(txtinfo.SelectionFont, FontStyle.Bold)
        txtinfo.AppendText("© RENRETRO - " & gallalia_main.version)
        txtinfo.AppendText(vbCrLf & vbCrLf)

        txtinfo.SelectionAlignment = HorizontalAlignment.Left
        txtinfo.SelectionFont = New Font(txtinfo.SelectionFont, FontStyle.Regular)
        Dim strkfile As String = Application.StartupPath & "\Documents\" & "02_en_Gallalia_license_agreement.nfo"
        Dim reader As New System.IO.StreamReader(strkfile)
        Dim stringfile As String
        stringfile = reader.ReadToEnd
        reader.Close()

        txtinfo.AppendText(stringfile)

        ' A marker value of "Error_lic_01!" in actcode falls through to "Trial version!", as does
        ' any usercode that differs from actcode; only a match shows "Activated!".
        If gallalia_main.actcode = "Error_lic_01!" Then
        ElseIf gallalia_main.usercode = gallalia_main.actcode Then
            lbllicense.Text = "Activated!"
            Exit Sub
        End If

        lbllicense.Text = "Trial version!"

        Exit Sub
err:
        MessageBox.Show("Error: missing files!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()

    End Sub

    Private Sub Btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Me.Close()
    End Sub

End Class
