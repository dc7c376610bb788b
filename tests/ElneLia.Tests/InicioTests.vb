''' <summary>The main window, Preferences, Licence manager and About.</summary>
Public Class InicioTests

    <Fact>
    Public Sub MainWindowStartsWithTheUnitsAndThemeOfPreferences()
        ConArchivo("preferences.par",
            Sub()
                ' The file holds the units on its first line and the theme number on its second,
                ' and it is written before the window is built and shown.
                File.WriteAllText(Archivo("preferences.par"), "US" & vbCrLf & "36")
                Using ventana As New gallalia_main
                    ventana.Show()
                    Assert.Equal("US", ventana.unidades)
                    Assert.Equal(36, ventana.tema)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PreferencesApplyWritesTheFileAndAnEmptyChoiceWritesNothing()
        ConArchivo("preferences.par",
            Sub()
                Using dialogo As New preferences
                    dialogo.Show()
                    ' With all three options unchecked there is no choice, so Apply shows no
                    ' message and marks opcion2 red.
                    dialogo.opcion1.Checked = False
                    dialogo.opcion2.Checked = False
                    dialogo.opcion3.Checked = False
                    ' The "x" written just before Apply proves the refused Apply left the file
                    ' untouched.
                    File.WriteAllText(Archivo("preferences.par"), "x")
                    Assert.Empty(Mensajes(Sub() dialogo.btnapply.PerformClick()))
                    Assert.Equal(Color.Red, dialogo.opcion2.ForeColor)
                    Assert.Equal("x", File.ReadAllText(Archivo("preferences.par")))

                    ' Choosing opcion2 and opcion6 sets opcion2 back to black, and Apply writes
                    ' "US" and 23 on two lines.
                    dialogo.opcion2.Checked = True
                    dialogo.opcion6.Checked = True
                    Assert.Equal(Color.Black, dialogo.opcion2.ForeColor)
                    Assert.Contains("Preferences changed!", Mensajes(Sub() dialogo.btnapply.PerformClick())(0))
                    Assert.Equal("US" & vbCrLf & "23", File.ReadAllText(Archivo("preferences.par")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub LicenceManagerSavesTheKeyAndAnEmptyBoxTurnsRed()
        ConArchivo("license.lic",
            Sub()
                Using dialogo As New licmanager
                    dialogo.Show()
                    Assert.Equal(Principal.reqcode, dialogo.txtrequest.Text)
                    ' With the licence box still empty, OK turns it red and writes no file.
                    dialogo.btnok.PerformClick()
                    Assert.Equal(Color.Red, dialogo.txtlicense.BackColor)
                    Assert.False(File.Exists(Archivo("license.lic")))

                    dialogo.txtlicense.Text = "KEY-1234"
                    ' A filled box is written to the licence file verbatim, with nothing added.
                    Assert.Contains("Information updated!", Mensajes(Sub() dialogo.btnok.PerformClick())(0))
                    Assert.Equal("KEY-1234", File.ReadAllText(Archivo("license.lic")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAgreementAndTrialVersionWhateverKeyIsSaved()
        ' Whatever string sits in Principal.usercode, About still shows the trial label.
        Principal.usercode = "Error_lic_01!"
        Using dialogo As New about
            dialogo.Show()
            Assert.Contains("LICENSE AGREEMENT", dialogo.txtinfo.Text)
            Assert.Equal("Trial version!", dialogo.lbllicense.Text)
        End Using
    End Sub

End Class
