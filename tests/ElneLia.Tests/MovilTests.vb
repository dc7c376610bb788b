''' <summary>Vehicle loads: the shipped vehicles, the axle grid, the vehicle files and the XML export.</summary>
Public Class MovilTests

    ''' <summary>
    ''' Fills force, X and spacing and clicks the given button, so the same call adds a new axle or
    ''' edits the picked row.
    ''' </summary>
    Private Shared Sub Eje(herramienta As movilD_805, boton As Button, f As String, x As String, s As String)
        herramienta.txtfz_805.Text = f
        herramienta.txtx_805.Text = x
        herramienta.txty_805.Text = s
        boton.PerformClick()
    End Sub

    ''' <summary>Runs the export and answers its save dialog with the given path.</summary>
    Private Shared Sub Exportar(herramienta As movilD_805, ruta As String)
        ' The export's click does not return until its save dialog closes, so a 100 ms timer,
        ' ticking while the click is still running, finds that dialog and answers it.
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick,
            Sub()
                ' The list is copied first because clicking Save closes a form and changes
                ' Application.OpenForms while it is being walked.
                For Each ventana As Form In Application.OpenForms.Cast(Of Form).ToArray
                    Dim todos = Controles(ventana).ToList
                    ' The save dialog is recognised by a combo box whose text ends in ".xml"; any
                    ' other open form is skipped.
                    Dim nombre = todos.OfType(Of ComboBox).FirstOrDefault(Function(c) c.Text.EndsWith(".xml"))
                    If nombre Is Nothing Then Continue For
                    ' The timer stops before the click, so a later tick cannot answer a second
                    ' time.
                    reloj.Stop()
                    nombre.Text = ruta
                    ' The "&" is removed because a mnemonic marker, as in "&Save", is part of the
                    ' button text.
                    todos.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
                Next
            End Sub
        reloj.Start()
        Try
            herramienta.btnsave2_805.PerformClick()
        Finally
            ' The timer is disposed even when the export throws.
            reloj.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Walks the tree depth first, yielding each control before its children, so controls nested in
    ''' panels are found too.
    ''' </summary>
    Private Shared Iterator Function Controles(padre As Control) As IEnumerable(Of Control)
        For Each hijo As Control In padre.Controls
            Yield hijo
            For Each nieto In Controles(hijo)
                Yield nieto
            Next
        Next
    End Function

    <Fact>
    Public Sub TheFirstVehicleOfEachTypeLoadsIntoTheGridAndTheChart()
        Dim herramienta As movilD_805 = Abrir(Function(m) m.menumovil)
        Assert.Equal("HL-93 design truck", herramienta.combovehiculo_805.Text)
        ' Row 2 holds force 14.51, X 4.3 and spacing 1.8 in columns 1 to 3.
        Assert.Equal(5, herramienta.grid1_805.Rows.Count)
        Assert.Equal(New Object() {"14.51", "4.3", "1.8"}, {herramienta.grid1_805(2, 1), herramienta.grid1_805(2, 2), herramienta.grid1_805(2, 3)})
        ' Two wheels an axle, and the outline from X = 0 - d1 to 8.6 + d2.
        Assert.Equal({-0.9, 0.9}, {herramienta.ds2_805.Y(2), herramienta.ds2_805.Y(3)})
        ' The wheels at ±0.9 are half of the 1.8 spacing; the outline X(0) = -1.0 = 0 - d1 and
        ' X(2) = 9.6 = 8.6 + d2 give d1 = d2 = 1.0.
        Assert.Equal({-1.0, 9.6}, {herramienta.ds1_805.X(0), herramienta.ds1_805.X(2)})

        herramienta.combotipo_805.SelectedIndex = 1
        ' The second type's first vehicle fills 8 rows, and its 7.255 in row 4 is half the 14.51
        ' of the truck.
        herramienta.combovehiculo_805.SelectedIndex = 0
        Assert.Equal(8, herramienta.grid1_805.Rows.Count)
        Assert.Equal(New Object() {"7.255", "4.3", "0.9"}, {herramienta.grid1_805(4, 3), herramienta.grid1_805(4, 4), herramienta.grid1_805(4, 5)})
        Assert.Equal(4.3, herramienta.ds2_805.X(3))
        herramienta.combotipo_805.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub AxlesAreEditedAndAVehicleIsSavedExportedAndDeleted()
        ConArchivo("V_gallalia_sym.dbf",
            Sub()
                Dim herramienta As movilD_805 = Abrir(Function(m) m.menumovil)
                herramienta.combovehiculo_805.SelectedIndex = 0
                ' The axle 5 at X = 10 is appended; the edit then turns row 1 into 4 at X = 0, and
                ' deleting row 2 moves the next 14.51 axle up, with the added 5 behind it in row
                ' 3.
                Eje(herramienta, herramienta.btnadd_805, "5", "10", "1.8")
                Pulsar(herramienta.grid1_805, 1)
                Eje(herramienta, herramienta.btnedit_805, "4", "0", "2")
                Pulsar(herramienta.grid1_805, 2)
                herramienta.btndel_805.PerformClick()
                Assert.Equal(5, herramienta.grid1_805.Rows.Count)
                ' CDbl is needed because the shipped rows keep their values as strings, as the
                ' first test shows, while the edited and added cells hold Doubles.
                Assert.Equal({4.0, 14.51, 5.0}, {herramienta.grid1_805(1, 1), CDbl(herramienta.grid1_805(2, 1)), herramienta.grid1_805(3, 1)})

                herramienta.txtnombre_805.Text = "Test truck"
                Assert.Equal({"Data successfully saved!"}, Mensajes(Sub() herramienta.btnsave1_805.PerformClick()))
                ' The vehicle is stored as a single tab-separated line that begins with its name,
                ' and the whole line is matched.
                Assert.Contains("Test truck" & vbTab & "10" & vbTab & "1.8" & vbTab & "1" & vbTab & "0" & vbTab & "0" & vbTab & "5" & vbTab & "2.5" & vbTab & "1" & vbTab & "1",
                                File.ReadAllLines(Archivo("V_gallalia_sym.dbf")))
                Assert.Contains("Test truck", herramienta.combovehiculo_805.Items.Cast(Of String))

                ' A fresh name in the temp folder keeps runs apart, and the Finally deletes the
                ' file even when an assertion fails.
                Dim ruta = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString & ".xml")
                Try
                    Assert.Equal({"File successfully saved!"}, Mensajes(Sub() Exportar(herramienta, ruta)))
                    ' Only the rows whose NAME is the new vehicle are kept, and their P values
                    ' come out in grid order: 4, 14.51, 5.
                    Dim filas = XDocument.Load(ruta).Descendants("row").Where(Function(r) CStr(r.Attribute("NAME")) = "Test truck").ToList
                    Assert.Equal({"4", "14.51", "5"}, filas.Select(Function(r) CStr(r.Attribute("P"))))
                Finally
                    File.Delete(ruta)
                End Try

                herramienta.combovehiculo_805.SelectedItem = "Test truck"
                Assert.Equal({"Data successfully deleted!"}, Mensajes(Sub() herramienta.btndelete_805.PerformClick()))
                ' Deleting removes the vehicle's line from the file and its name from the list.
                Assert.DoesNotContain(File.ReadAllLines(Archivo("V_gallalia_sym.dbf")), Function(l) l.StartsWith("Test truck"))
                Assert.DoesNotContain("Test truck", herramienta.combovehiculo_805.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Public Sub SavingWithNoNameARepeatedNameOrATextValueWritesNothing()
        ConArchivo("V_gallalia_sym.dbf",
            Sub()
                ' The file is read first so the last assertion can show that none of the refused
                ' saves wrote to it.
                Dim antes = File.ReadAllText(Archivo("V_gallalia_sym.dbf"))
                Dim herramienta As movilD_805 = Abrir(Function(m) m.menumovil)
                herramienta.combovehiculo_805.SelectedIndex = 0
                herramienta.txtnombre_805.Text = ""
                herramienta.btnsave1_805.PerformClick()
                Assert.Equal(Color.Red, herramienta.txtnombre_805.BackColor)
                ' This name belongs to a shipped vehicle, so the save is refused.
                herramienta.txtnombre_805.Text = "HL-93 design tandem"
                Assert.Equal({"Error: vehicle already exists!"}, Mensajes(Sub() herramienta.btnsave1_805.PerformClick()))

                herramienta.txtnombre_805.Text = "Test truck"
                ' The value is kept and put back, so the next save fails only on the grid cell.
                Dim b = herramienta.txtb_805.Text
                herramienta.txtb_805.Text = "x"
                Assert.Equal({"Data entry error!"}, Mensajes(Sub() herramienta.btnsave1_805.PerformClick()))
                herramienta.txtb_805.Text = b
                ' A text value in an axle cell gives "File error!" rather than the data-entry
                ' error.
                herramienta.grid1_805(1, 1) = "x"
                Assert.Equal({"File error!"}, Mensajes(Sub() herramienta.btnsave1_805.PerformClick()))
                Assert.Equal(antes, File.ReadAllText(Archivo("V_gallalia_sym.dbf")))
            End Sub)
    End Sub

    <Fact>
    Public Sub WithNoVehiclesSavedTheToolOpensWithAnEmptyList()
        ConArchivo("V_gallalia_sym.dbf",
            Sub()
                ' A file with only its marker line and no vehicles leaves the list empty and the
                ' grid at 2 rows, with no axles.
                File.WriteAllText(Archivo("V_gallalia_sym.dbf"), "---INFO---" & vbCrLf)
                Dim herramienta As movilD_805 = Abrir(Function(m) m.menumovil)
                Assert.Empty(herramienta.combovehiculo_805.Items)
                Assert.Equal(2, herramienta.grid1_805.Rows.Count)
            End Sub)
    End Sub

End Class
