' Stores two settings, a unit system and a numeric theme code, in a two-line text file under the
' program's Resources folder, and shows them as two groups of radio buttons. On load, the file is
' read and split into lines, and the matching buttons are checked. Apply requires one choice in
' each group, writes both values back in the same format, then closes this form and gallalia_main.
' A group with no choice is painted red, and any CheckedChanged in that group paints it black
' again.
Imports System.IO
Imports System.Windows.Forms

Public Class preferences

    Private Sub Preferences_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any error here, such as a missing file or a file with too few lines, jumps to an empty
        ' handler, so the form opens with no error message.
        On Error GoTo err_display1

        Dim file As String = Application.StartupPath & "\Resources\preferences.par"
        Dim FileReader As System.IO.StreamReader = New System.IO.StreamReader(file)
        Dim strFileText As String = FileReader.ReadToEnd
        FileReader.Close()
        ' CR becomes LF, then doubled LF collapses, so CRLF and bare LF both split cleanly:
        ' "US\r\n36" becomes "US\n\n36", then "US\n36", giving words = {"US", "36"}.
        strFileText = Replace(strFileText, Chr(13), Chr(10))
        strFileText = Replace(strFileText, Chr(10) & Chr(10), Chr(10))
        Dim words() As String
        words = Split(strFileText, Chr(10))

        If words(0) = "MKS" Then
            opcion1.Checked = True
        ElseIf words(0) = "US" Then
            opcion2.Checked = True
        ElseIf words(0) = "SI" Then
            opcion3.Checked = True
        Else
            'Do nothing
        End If
        ' If the file has only one line, words(1) raises an error, but the unit choice made above
        ' stays checked.
        If words(1) = "32" Then
            opcion4.Checked = True
        ElseIf words(1) = "36" Then
            opcion5.Checked = True
        ElseIf words(1) = "23" Then
            opcion6.Checked = True
        Else
            'Do nothing
        End If
        Exit Sub

err_display1:

    End Sub

    Private Sub Btnapply_Click(sender As Object, e As EventArgs) Handles btnapply.Click

        Dim units As String
        Dim theme As Integer

        On Error GoTo err_display1
        If opcion1.Checked = True Then
            units = "MKS"
        ElseIf opcion2.Checked = True Then
            units = "US"
        ElseIf opcion3.Checked = True Then
            units = "SI"
        Else
            ' Nothing is written when a group is empty; the red colour stays until an option in
            ' that group changes.
            opcion1.ForeColor = Color.Red
            opcion2.ForeColor = Color.Red
            opcion3.ForeColor = Color.Red
            Exit Sub
        End If

        If opcion4.Checked = True Then
            theme = 32
        ElseIf opcion5.Checked = True Then
            theme = 36
        ElseIf opcion6.Checked = True Then
            theme = 23
        Else
            opcion4.ForeColor = Color.Red
            opcion5.ForeColor = Color.Red
            opcion6.ForeColor = Color.Red
            Exit Sub
        End If

        ' Switching handlers here makes file errors show a different message from selection
        ' errors.
        On Error GoTo err_display2
        Dim file As String = Application.StartupPath & "\Resources\preferences.par"
        Dim FileWriter As System.IO.StreamWriter = New System.IO.StreamWriter(file)
        ' Writes, for example, "MKS" & vbCrLf & "32" with no trailing newline, which is the layout
        ' the load code splits.
        Dim strFileText As String = units & vbCrLf
        strFileText = strFileText & theme
        FileWriter.Write(strFileText)
        FileWriter.Close()
        MessageBox.Show("Preferences changed!" & vbCrLf & vbCrLf & "Please restart program", "Gallalia " & gallalia_main.version, _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
        gallalia_main.Close()

        Exit Sub

err_display1:
        MessageBox.Show("Data entry error!", "Gallalia " & gallalia_main.version, _
                 MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Exit Sub

err_display2:
        MessageBox.Show("Preferences file error!", "Gallalia " & gallalia_main.version, _
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)

    End Sub

    ''' <summary>
    ''' Each handler in this group resets all three unit options to black, undoing the red set by
    ''' Btnapply_Click.
    ''' </summary>
    Private Sub Opcion1_CheckedChanged(sender As Object, e As EventArgs) Handles opcion1.CheckedChanged
        opcion1.ForeColor = Color.Black
        opcion2.ForeColor = Color.Black
        opcion3.ForeColor = Color.Black
    End Sub

    Private Sub Opcion2_CheckedChanged(sender As Object, e As EventArgs) Handles opcion2.CheckedChanged
        opcion1.ForeColor = Color.Black
        opcion2.ForeColor = Color.Black
        opcion3.ForeColor = Color.Black
    End Sub

    Private Sub Opcion3_CheckedChanged(sender As Object, e As EventArgs) Handles opcion3.CheckedChanged
        opcion1.ForeColor = Color.Black
        opcion2.ForeColor = Color.Black
        opcion3.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The theme handlers do the same for opcion4 to opcion6 only, leaving the unit group's colour
    ''' as it is.
    ''' </summary>
    Private Sub Opcion4_CheckedChanged(sender As Object, e As EventArgs) Handles opcion4.CheckedChanged
        opcion4.ForeColor = Color.Black
        opcion5.ForeColor = Color.Black
        opcion6.ForeColor = Color.Black
    End Sub

    Private Sub Opcion5_CheckedChanged(sender As Object, e As EventArgs) Handles opcion5.CheckedChanged
        opcion4.ForeColor = Color.Black
        opcion5.ForeColor = Color.Black
        opcion6.ForeColor = Color.Black
    End Sub

    Private Sub Opcion6_CheckedChanged(sender As Object, e As EventArgs) Handles opcion6.CheckedChanged
        opcion4.ForeColor = Color.Black
        opcion5.ForeColor = Color.Black
        opcion6.ForeColor = Color.Black
    End Sub

End Class
