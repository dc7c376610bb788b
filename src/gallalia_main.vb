Public Class gallalia_main

    Public version As String = "2021"
    Public build As String = "build 1"
    Public unidades As String = "MKS"
    Public tema As Integer = 32
    Public reqcode As String = ""
    Public usercode As String = ""
    ' Stands in for the missing activation: how an activation code is made is not in these
    ' files, so no key matches it and About shows "Trial version!" whatever key is saved.
    Public actcode As String = "Error_lic_01!"

    Private Sub Gallalia_main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The request code identifies this machine for the licence request.
        reqcode = Hex((Environment.MachineName & Environment.UserName).GetHashCode)

        ' A missing preferences or licence file leaves the defaults (MKS, theme 32, no key).
        On Error Resume Next

        Dim kfile As String = Application.StartupPath & "\Resources\" & "license.lic"
        If IO.File.Exists(kfile) Then usercode = IO.File.ReadAllText(kfile)

        ' preferences.par holds the units code, then the theme code, as preferences.vb writes it.
        Dim pfile As String = Application.StartupPath & "\Resources\preferences.par"
        If Not IO.File.Exists(pfile) Then Exit Sub
        Dim strFileText As String = IO.File.ReadAllText(pfile)
        strFileText = Replace(strFileText, Chr(13), Chr(10))
        strFileText = Replace(strFileText, Chr(10) & Chr(10), Chr(10))
        Dim words() As String = Split(strFileText, Chr(10))
        unidades = words(0)
        tema = CInt(words(1))

    End Sub

    ''' <summary>
    ''' Shows a tool form inside the main window, in place of the one shown before.
    ''' </summary>
    Private Sub Mostrar(ByVal herramienta As Form)
        For Each anterior As Form In panel_main.Controls.OfType(Of Form).ToArray
            If anterior IsNot herramienta Then anterior.Close()
        Next
        herramienta.TopLevel = False
        herramienta.Dock = DockStyle.Fill
        panel_main.Controls.Add(herramienta)
        herramienta.Show()
    End Sub

    ''' <summary>
    ''' Shows a dialog over the main window and disposes of it when it closes.
    ''' </summary>
    Private Sub MostrarDialogo(ByVal dialogo As Form)
        Using dialogo
            dialogo.ShowDialog(Me)
        End Using
        ' Preferences and the license manager close this window from inside the dialog; under Mono
        ' Application.Run then waits for ever, so the program ends here.
        If IsDisposed Then End
    End Sub

    Private Sub Menupropiedades_Click(sender As Object, e As EventArgs) Handles menupropiedades.Click
        Mostrar(propiedadesD_801)
    End Sub

    Private Sub Menuempujes_Click(sender As Object, e As EventArgs) Handles menuempujes.Click
        Mostrar(empujesD_803)
    End Sub

    Private Sub Menudistcargas_Click(sender As Object, e As EventArgs) Handles menudistcargas.Click
        Mostrar(distcargasD_804)
    End Sub

    Private Sub Menumovil_Click(sender As Object, e As EventArgs) Handles menumovil.Click
        Mostrar(movilD_805)
    End Sub

    Private Sub Menusoildb_Click(sender As Object, e As EventArgs) Handles menusoildb.Click
        MostrarDialogo(New soildb)
    End Sub

    Private Sub Menupreferences_Click(sender As Object, e As EventArgs) Handles menupreferences.Click
        MostrarDialogo(New preferences)
    End Sub

    Private Sub Menulicense_Click(sender As Object, e As EventArgs) Handles menulicense.Click
        MostrarDialogo(New licmanager)
    End Sub

    Private Sub Menuabout_Click(sender As Object, e As EventArgs) Handles menuabout.Click
        MostrarDialogo(New about)
    End Sub

End Class
