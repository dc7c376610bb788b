''' <summary>The soil database, with the grid stand-in.</summary>
Public Class SoildbTests

    ''' <summary>
    ''' Fills the six fields in the order name, γs, φ, μ, c and σa.
    ''' </summary>
    Private Shared Sub Llenar(dialogo As soildb, ParamArray valores As String())
        dialogo.txtnombre.Text = valores(0)
        dialogo.txtgammas.Text = valores(1)
        dialogo.txtangulophi.Text = valores(2)
        dialogo.txtmu.Text = valores(3)
        dialogo.txtcohesion.Text = valores(4)
        dialogo.txtsigmaa.Text = valores(5)
    End Sub

    <Fact>
    Public Sub LoadsAddsEditsDeletesAndSavesSoils()
        ConArchivo("Soil.dbf",
            Sub()
                Using dialogo As New soildb
                    dialogo.Show()
                    Dim grid = dialogo.grid1
                    ' Five soils make 7 rows; row 1 is Dense sand and column 3 of row 2 reads 30.
                    Assert.Equal(7, grid.Rows.Count)
                    Assert.Equal("Dense sand", grid(1, 1))
                    Assert.Equal("30", grid(2, 3))

                    Llenar(dialogo, "Soft clay", "1.7", "0", "0.3", "2", "5")
                    ' The new soil is appended as the last row, making 8 rows.
                    dialogo.btnadd.PerformClick()
                    Llenar(dialogo, "Silt", "1.75", "27", "0.4", "1", "11")
                    ' No row is picked before edit and delete, and each one changes the soil whose
                    ' name is typed in txtnombre.
                    dialogo.btnedit.PerformClick()
                    dialogo.txtnombre.Text = "Loose sand"
                    dialogo.btndel.PerformClick()
                    Assert.Equal(7, grid.Rows.Count)
                    Assert.Equal("Sandy gravel", grid(2, 1))
                    ' After Loose sand is deleted, Sandy gravel moves up to row 2 and column 0
                    ' renumbers it 2.
                    Assert.Equal(2, grid(2, 0))

                    Assert.Contains("Data successfully saved!", Mensajes(Sub() dialogo.btnsave.PerformClick())(0))
                    ' The soils are saved in grid order, one tab-separated line each, so Soft clay
                    ' comes last.
                    Assert.Equal({"Dense sand" & vbTab & "2" & vbTab & "35" & vbTab & "0.55" & vbTab & "0" & vbTab & "30",
                                  "Sandy gravel" & vbTab & "2.1" & vbTab & "38" & vbTab & "0.6" & vbTab & "0" & vbTab & "40",
                                  "Silt" & vbTab & "1.75" & vbTab & "27" & vbTab & "0.4" & vbTab & "1" & vbTab & "11",
                                  "Stiff clay" & vbTab & "1.9" & vbTab & "20" & vbTab & "0.35" & vbTab & "5" & vbTab & "20",
                                  "Soft clay" & vbTab & "1.7" & vbTab & "0" & vbTab & "0.3" & vbTab & "2" & vbTab & "5"},
                                 File.ReadAllLines(Archivo("Soil.dbf")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AMissingSoilFileIsReportedAndLeavesOneBlankRow()
        ConArchivo("Soil.dbf",
            Sub()
                ' With no soil file, Show reports an error and the grid keeps only its 2 rows,
                ' with no soils.
                File.Delete(Archivo("Soil.dbf"))
                Using dialogo As New soildb
                    Assert.Equal({"Program error, please report!"}, Mensajes(Sub() dialogo.Show()))
                    Assert.Equal(2, dialogo.grid1.Rows.Count)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyNameTurnsRedAndARepeatedNameIsRefused()
        Using dialogo As New soildb
            dialogo.Show()
            Llenar(dialogo, "", "1.7", "0", "0.3", "2", "5")
            ' An empty name turns red and adds nothing: the grid stays at 7 rows.
            dialogo.btnadd.PerformClick()
            Assert.Equal(Color.Red, dialogo.txtnombre.BackColor)
            Assert.Equal(7, dialogo.grid1.Rows.Count)

            Llenar(dialogo, "Silt", "1.7", "0", "0.3", "2", "5")
            ' Silt is already a soil, so the add is refused with a message and the count does not
            ' change.
            Assert.Equal({"Soil already exists!"}, Mensajes(Sub() dialogo.btnadd.PerformClick()))
            Assert.Equal(7, dialogo.grid1.Rows.Count)
        End Using
    End Sub

End Class
