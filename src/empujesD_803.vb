''' <summary>
''' A Windows form that computes earth pressures on a wall and reports them as text and as a chart.
''' The inputs are typed dimensions, a soil picked from the tab-separated Soil.dbf list, optional
''' water, optional seismic coefficients and a surcharge. Btncalc_803_Click validates each entry,
''' converts it to tonnes and metres, looks up the soil, and fills the fifteen shared ArrayLists
''' through three subrutinas_800 routines: static, optional dynamic, then surcharge.
''' Graficar_emp_803 reads those lists back, converts them to the active units and draws the diagram
''' chosen by the opcion buttons. The input-change handlers only clear error colours, enable
''' dependent fields and mark shown results obsolete; they never recompute.
''' </summary>
Public Class empujesD_803

    'variables de pestaña diagrama
    Public ds1_803 As C1.Win.C1Chart.ChartDataSeries
    ''' <summary>
    ''' Together with ds1_803, these are the three series of chart group 0: ds1 holds the pressure
    ''' profile, ds2 the resultant points and ds3 the water-table line. Every Clear of the series
    ''' list removes the old series, so these references are reassigned from AddNewSeries right
    ''' after each Clear.
    ''' </summary>
    Public ds2_803 As C1.Win.C1Chart.ChartDataSeries
    Public ds3_803 As C1.Win.C1Chart.ChartDataSeries


    'PANELES: 2. Pressure
    Public ha_803 As Double 'Profundidad total muro
    Public hw_803 As Double 'Profundidad nivel freático (medida con signo +, medida desde la superficie de suelo hacia abajo)

    ''' <summary>
    ''' The static, dynamic and surcharge groups each hold five parallel lists, always in tonnes and
    ''' metres. Graficar_emp_803 plots item i of vecpmax at item i of vechi, and item i of vecpi at
    ''' item i of vecz, so each of those pairs must keep the same length. All fifteen lists are
    ''' emptied at the start of each calculation, then refilled by the subrutinas_800 routines.
    ''' </summary>
    Public vecrisoilest_803 As New ArrayList 'Estático: Vector resultante del empuje estático del suelo
    Public vechisoilest_803 As New ArrayList 'Estático: Vector altura resultante del empuje estático del suelo
    Public vecpmaxsoilest_803 As New ArrayList 'Estático: Vector presión máxima del empuje estático del suelo
    Public vecpisoilest_803 As New ArrayList 'Estático: Vector presión del empuje estático del suelo
    Public veczisoilest_803 As New ArrayList 'Estático: Vector altura de la presión del empuje estático del suelo

    ''' <summary>
    ''' The dynamic lists are filled only when check3_803 is ticked. Otherwise they stay empty, no
    ''' dynamic section is printed, and choosing the dynamic diagram draws nothing.
    ''' </summary>
    Public vecrisoildin_803 As New ArrayList 'Dinámico: Vector resultante del empuje dinámico del suelo
    Public vechisoildin_803 As New ArrayList 'Dinámico: Vector altura resultante del empuje dinámico del suelo
    Public vecpmaxsoildin_803 As New ArrayList 'Dinámico: Vector presión máxima del empuje dinámico del suelo
    Public vecpisoildin_803 As New ArrayList 'Dinámico: Vector presión del empuje dinámico del suelo
    Public veczisoildin_803 As New ArrayList 'Dinámico: Vector altura de la presión del empuje dinámico del suelo

    ''' <summary>
    ''' The surcharge lists are filled on every calculation that passes validation, because
    ''' Emp_sobrecarga is called without any condition.
    ''' </summary>
    Public vecrisurcharge_803 As New ArrayList 'Sobrecarga: Vector resultante del empuje de sobrecarga
    Public vechisurcharge_803 As New ArrayList 'Sobrecarga: Vector altura resultante del empuje de sobrecarga
    Public vecpmaxsurcharge_803 As New ArrayList 'Sobrecarga: Vector presión máxima del empuje de sobrecarga
    Public vecpisurcharge_803 As New ArrayList 'Sobrecarga: Vector presión del empuje de sobrecarga
    Public veczisurcharge_803 As New ArrayList 'Sobrecarga: Vector altura de la presión del empuje de sobrecarga

    ''' <summary>
    ''' Each tick advances the progress bar by 10 until Value equals Maximum; after that ticks
    ''' change nothing. Btncalc_803_Click resets the value to 0 and enables the timer once all
    ''' inputs and the soil have been resolved.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If barra_803.Value <> barra_803.Maximum Then
            barra_803.Value = barra_803.Value + 10 'PROGRESS BAR: avanzamos la barra de progreso en el panel
        End If

    End Sub


    ''' <summary>
    ''' Prepares the form before it is first shown. It applies the theme chosen in gallalia_main,
    ''' locks the report box and the fields that depend on options, and creates the three empty
    ''' chart series. It then relabels axes and unit labels for the active unit system and fills the
    ''' soil combo from the first column of Soil.dbf.
    ''' </summary>
    Private Sub EmpujesD_803_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'CONTROL DE TEMA:
        Dim ya_803 As String()
        ya_803 = C1.Win.C1Themes.C1ThemeController.GetThemes
        Dim t_803 As String
        ' gallalia_main.tema is used as an index into the list of installed themes.
        t_803 = ya_803(gallalia_main.tema)
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(Me.tabdatos_803, C1.Win.C1Themes.C1ThemeController.GetThemeByName(t_803, False))
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(Me.C1StatusBar1, C1.Win.C1Themes.C1ThemeController.GetThemeByName(t_803, False))

        'CARGA DEL PANEL 1:
        'EMPUJES _803:
        'variables para acceso al panel: 1. Dimensions
        txtres_803.ReadOnly = True
        ' The report box is read-only to the user, and this placeholder stays until
        ' Btncalc_803_Click empties the box.
        txtres_803.AppendText("Results not available")
        txtres_803.AppendText(Chr(13) + Chr(10))

        ' These inputs are enabled only by the CheckedChanged handlers of check1_803, check3_803
        ' and check4_803. txtdeltah_803 is read-only because slider_803 writes its value.
        txthw_803.Enabled = False
        txtdeltah_803.ReadOnly = True
        txtkh_803.Enabled = False
        txtkv_803.Enabled = False
        txtx2_803.Enabled = False

        'CARGA DEL PANEL 2:
        'variables para acceso al panel: 2. Pressure
        chart1_803.Footer.Visible = True
        ' Clearing removes every series, so ds1 to ds3 must be taken from AddNewSeries again
        ' straight away. The same three-step reset is repeated in Btncalc_803_Click and
        ' Graficar_emp_803.
        chart1_803.ChartGroups(0).ChartData.SeriesList.Clear()
        ds1_803 = chart1_803.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        ds2_803 = chart1_803.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        ds3_803 = chart1_803.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        ' Only the exact strings MKS, US and SI are recognised; any other value leaves the
        ' designer's axis titles in place.
        If gallalia_main.unidades = "MKS" Then

            chart1_803.ChartArea.AxisX.Text = "P [T/m2]"
            chart1_803.ChartArea.AxisY.Text = "z [m]"

        ElseIf gallalia_main.unidades = "US" Then

            chart1_803.ChartArea.AxisX.Text = "P [k/ft2]"
            chart1_803.ChartArea.AxisY.Text = "z [ft]"

        ElseIf gallalia_main.unidades = "SI" Then

            chart1_803.ChartArea.AxisX.Text = "P [kN/m2]"
            chart1_803.ChartArea.AxisY.Text = "z [m]"

        Else

        End If

        'CARGA DE TRABAJO:
        'bloqueo del botón pestaña pressure
        RibbonButton2.Enabled = False

        'PANEL STATUS BAR:
        If gallalia_main.unidades = "MKS" Then

            ' In MKS only the status label changes and the designer's label texts stay. US and SI
            ' rewrite the unit suffixes beside the length and load fields, and the calculation
            ' note later echoes these same label texts.
            RibbonLabel2.Text = "MKS"

        ElseIf gallalia_main.unidades = "US" Then

            RibbonLabel2.Text = "US"
            Label1.Text = "Ha [ft]"
            Label2.Text = "Hw [ft]"
            Label15.Text = "P [k/ft2]"
            Label16.Text = "x1 [ft]"
            Label17.Text = "x2 [ft]"

        ElseIf gallalia_main.unidades = "SI" Then

            RibbonLabel2.Text = "SI"
            Label1.Text = "Ha [m]"
            Label2.Text = "Hw [m]"
            Label15.Text = "P [kN/m2]"
            Label16.Text = "x1 [m]"
            Label17.Text = "x2 [m]"

        Else

        End If

        'carga del combo tipo suelo
        On Error GoTo salir
        ' Any failure while opening or reading Soil.dbf jumps to salir, which shows the error
        ' message. The combo keeps whatever items were added before the failure.
        Dim sr2 As System.IO.StreamReader

        Dim archivoSoil As String = System.Windows.Forms.Application.StartupPath & "\Resources\Soil.dbf"
        sr2 = New System.IO.StreamReader(archivoSoil)
        Dim leer2 As String = sr2.ReadToEnd()
        sr2.Close()

        ' Line ends are normalised here. CR becomes LF, so a CRLF pair becomes two LFs, and the
        ' second Replace collapses each such pair into one. A blank line in the file can still
        ' leave an empty element, which the empty-name test below skips.
        leer2 = Replace(leer2, vbCr, vbLf)
        leer2 = Replace(leer2, vbLf & vbLf, vbLf)

        Dim sp2 As String()
        sp2 = Split(leer2, vbLf)

        Dim ln2 As String()
        Dim a2 As Integer
        ' The loop runs from 1 to UBound + 1 and reads element a2 − 1, so it visits every line
        ' once, from index 0 to UBound. Each line is split on tabs, and only the first field, the
        ' soil name, goes into the combo. Lines with an empty name are skipped, such as the one
        ' left after a final line break.
        For a2 = 1 To UBound(sp2) + 1
            ln2 = Split(sp2.GetValue(a2 - 1), vbTab)

            If ln2.GetValue(0) = "" Then
                Continue For
            End If

            combosuelo_803.Items.Add(ln2.GetValue(0)) 'combo tipo suelos
        Next

' This is the normal exit. The label also lets the error branch come back here after its message.
Quit:   Exit Sub

salir:
        MessageBox.Show("Program error, please report!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        GoTo Quit

    End Sub

    ''' <summary>
    ''' Runs one full calculation. It resets all output, validates each input and converts it to
    ''' tonnes and metres, and reads the soil properties. It then calls the static routine, the
    ''' dynamic one when selected and the surcharge routine, writes the report and redraws the
    ''' chart. A failed check colours the offending field, selects tab 0 and returns, leaving the
    ''' output reset. The status says 'Results: Available' only after the last line of the note has
    ''' been written.
    ''' </summary>
    Private Sub Btncalc_803_Click(sender As System.Object, e As System.EventArgs) Handles btncalc_803.Click

        'ROTULO DE LA NOTA DE CÁLCULO:
        txtres_803.Text = ""
        ' SelectionFont sets the font of the text appended next, so the header is bold and the
        ' rest of the report regular. The box has just been emptied, so an input rejected later
        ' leaves only this header behind.
        txtres_803.SelectionFont = New System.Drawing.Font(txtres_803.Font, System.Drawing.FontStyle.Bold)
        txtres_803.AppendText("<<<Results>>>")
        txtres_803.SelectionFont = New System.Drawing.Font(txtres_803.Font, System.Drawing.FontStyle.Regular)
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText(Chr(13) + Chr(10))

        'LIMPIAR EL PANEL 2.PRESSURE:
        chart1_803.ChartGroups(0).ChartData.SeriesList.Clear()
        ' The chart is reset together with the report, so a rejected input also leaves an empty
        ' chart and not the previous diagram.
        ds1_803 = chart1_803.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        ds2_803 = chart1_803.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        ds3_803 = chart1_803.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        If gallalia_main.unidades = "MKS" Then
            chart1_803.ChartArea.AxisX.Text = "P [T/m2]"
            chart1_803.ChartArea.AxisY.Text = "z [m]"
        ElseIf gallalia_main.unidades = "US" Then
            chart1_803.ChartArea.AxisX.Text = "P [k/ft2]"
            chart1_803.ChartArea.AxisY.Text = "z [ft]"
        ElseIf gallalia_main.unidades = "SI" Then
            chart1_803.ChartArea.AxisX.Text = "P [kN/m2]"
            chart1_803.ChartArea.AxisY.Text = "z [m]"
        Else
        End If
        chart1_803.Footer.Text = "(z, P)"
        chart1_803.ChartLabels.LabelsCollection.Clear()

        'DETECTOR DE AVISOS (COLOCAR A BLANCO)
        lblwarn1_803.Image = My.Resources.Resource1.warn_clean
        ' Both warning icons start clean on every run and are set again only by warnings raised
        ' during this run.
        lblwarn2_803.Image = My.Resources.Resource1.warn_clean

        'VACIADO DE TODOS LOS VECTORES EMPUJES DE TIERRAS
        vecrisoilest_803.Clear()
        ' Together with the line above, all fifteen lists are emptied here. The routines below
        ' receive these same lists, and the report prints every entry they hold, so without
        ' clearing a second run would print the first run's entries as well.
        vechisoilest_803.Clear()
        vecpmaxsoilest_803.Clear()
        vecpisoilest_803.Clear()
        veczisoilest_803.Clear()
        vecrisoildin_803.Clear()
        vechisoildin_803.Clear()
        vecpmaxsoildin_803.Clear()
        vecpisoildin_803.Clear()
        veczisoildin_803.Clear()
        vecrisurcharge_803.Clear()
        vechisurcharge_803.Clear()
        vecpmaxsurcharge_803.Clear()
        vecpisurcharge_803.Clear()
        veczisurcharge_803.Clear()

        'carga inc. opción 1 (estático) siempre en el botón de MDI
        opcion1_803.Checked = True

        'PANEL STATUS BAR:
        RibbonButton1.SmallImage = My.Resources.Resource1.results_white
        RibbonLabel1.Text = "Results: Not available"

        'DEFINICIÓN DE VARIABLES Y MANEJO DE ERRORES:
        'entrada de datos Ha
        On Error GoTo errores3
        ' From here until the soil file is opened, a conversion error jumps to errores3 and shows
        ' 'Data entry error!'. An example is letters typed into a numeric box and assigned to a
        ' Double. In every check that follows, red marks a missing value and GreenYellow a value
        ' out of range.
        If txtha_803.Text = "" Then
            txtha_803.BackColor = Color.Red
            tabdatos_803.SelectedIndex = 0
            Exit Sub
        Else

            ' The text is converted implicitly to Double and brought to metres. MKS and SI take it
            ' as typed, and US multiplies feet by 0.3048, so 20 ft gives 6.096 m. With an
            ' unrecognised unit string, ha_803 keeps the value of the previous run.
            If gallalia_main.unidades = "MKS" Then
                ha_803 = txtha_803.Text
            ElseIf gallalia_main.unidades = "US" Then
                ha_803 = txtha_803.Text * 0.3048
            ElseIf gallalia_main.unidades = "SI" Then
                ha_803 = txtha_803.Text * 1.0
            Else
            End If

            ' A depth of zero is accepted; only negative depths are rejected.
            If ha_803 < 0 Then
                txtha_803.BackColor = Color.GreenYellow
                tabdatos_803.SelectedIndex = 0
                Exit Sub
            Else
            End If
        End If
        'entrada de datos Hw
        Dim cwater_803 As Integer
        ' cwater_803 tells the pressure routines whether water is present. With the box ticked it
        ' is 1 and Hw is read and converted like Ha; otherwise it is 0 and hw_803 is forced to 0.
        If check1_803.Checked = True Then

            If txthw_803.Text = "" Then
                txthw_803.BackColor = Color.Red
                tabdatos_803.SelectedIndex = 0
                Exit Sub
            Else
                If gallalia_main.unidades = "MKS" Then
                    hw_803 = txthw_803.Text
                ElseIf gallalia_main.unidades = "US" Then
                    hw_803 = txthw_803.Text * 0.3048
                ElseIf gallalia_main.unidades = "SI" Then
                    hw_803 = txthw_803.Text * 1.0
                Else
                End If

                If hw_803 < 0 Then
                    txthw_803.BackColor = Color.GreenYellow
                    tabdatos_803.SelectedIndex = 0
                    Exit Sub
                Else
                End If
            End If

            cwater_803 = 1
        Else
            hw_803 = 0
            cwater_803 = 0
        End If

        'entrada de datos delta
        If txtdelta_803.Text = "" Then
            txtdelta_803.BackColor = Color.Red
            tabdatos_803.SelectedIndex = 0
            Exit Sub
        End If
        ' The angles are in degrees and are not unit-converted. Only negative values are rejected
        ' here; the upper limit of 45 is checked after the soil has been found.
        Dim delta_803 As Double = txtdelta_803.Text
        If delta_803 < 0 Then
            txtdelta_803.BackColor = Color.GreenYellow
            tabdatos_803.SelectedIndex = 0
            Exit Sub
        End If
        'entrada de datos tetha
        If txtteta_803.Text = "" Then
            txtteta_803.BackColor = Color.Red
            tabdatos_803.SelectedIndex = 0
            Exit Sub
        End If
        Dim teta_803 As Double = txtteta_803.Text
        If teta_803 < 0 Then
            txtteta_803.BackColor = Color.GreenYellow
            tabdatos_803.SelectedIndex = 0
            Exit Sub
        End If
        'entrada de datos beta
        Dim beta_803 As Double
        ' The combo holds a fraction of the soil friction angle, not an angle. '1/2φ' gives 0.5
        ' here, which becomes 0.5 × φ degrees once the soil has been read. Any other text,
        ' including empty text, is marked red.
        If combobeta_803.Text = "0φ" Then
            beta_803 = 0
        Else
            If combobeta_803.Text = "1/3φ" Then
                beta_803 = 1 / 3
            Else
                If combobeta_803.Text = "1/2φ" Then
                    beta_803 = 1 / 2
                Else
                    If combobeta_803.Text = "2/3φ" Then
                        beta_803 = 2 / 3
                    Else
                        If combobeta_803.Text = "1φ" Then
                            beta_803 = 1
                        Else
                            combobeta_803.BackColor = Color.Red
                            tabdatos_803.SelectedIndex = 0
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If
        'entrada de datos puntos
        Dim puntos_803 As Integer
        ' With check2_803 ticked, the point count is typed freely and must be at least 5; nothing
        ' limits it from above here. Otherwise the drop-down index maps to count = index + 5, so
        ' index 3 gives 8 and index 15 gives 20. No selection (index −1) is rejected.
        If check2_803.Checked = True Then

            If combopuntos_803.Text = "" Then
                combopuntos_803.BackColor = Color.Red
                tabdatos_803.SelectedIndex = 0
                Exit Sub
            End If
            puntos_803 = combopuntos_803.Text
            If puntos_803 < 5 Then
                combopuntos_803.BackColor = Color.GreenYellow
                tabdatos_803.SelectedIndex = 0
                Exit Sub
            End If
        Else
            If combopuntos_803.SelectedIndex = 0 Then
                puntos_803 = 5
            Else
                If combopuntos_803.SelectedIndex = 1 Then
                    puntos_803 = 6
                Else
                    If combopuntos_803.SelectedIndex = 2 Then
                        puntos_803 = 7
                    Else
                        If combopuntos_803.SelectedIndex = 3 Then
                            puntos_803 = 8
                        Else
                            If combopuntos_803.SelectedIndex = 4 Then
                                puntos_803 = 9
                            Else
                                If combopuntos_803.SelectedIndex = 5 Then
                                    puntos_803 = 10
                                Else
                                    If combopuntos_803.SelectedIndex = 6 Then
                                        puntos_803 = 11
                                    Else
                                        If combopuntos_803.SelectedIndex = 7 Then
                                            puntos_803 = 12
                                        Else
                                            If combopuntos_803.SelectedIndex = 8 Then
                                                puntos_803 = 13
                                            Else
                                                If combopuntos_803.SelectedIndex = 9 Then
                                                    puntos_803 = 14
                                                Else
                                                    If combopuntos_803.SelectedIndex = 10 Then
                                                        puntos_803 = 15
                                                    Else
                                                        If combopuntos_803.SelectedIndex = 11 Then
                                                            puntos_803 = 16
                                                        Else
                                                            If combopuntos_803.SelectedIndex = 12 Then
                                                                puntos_803 = 17
                                                            Else
                                                                If combopuntos_803.SelectedIndex = 13 Then
                                                                    puntos_803 = 18
                                                                Else
                                                                    If combopuntos_803.SelectedIndex = 14 Then
                                                                        puntos_803 = 19
                                                                    Else
                                                                        If combopuntos_803.SelectedIndex = 15 Then
                                                                            puntos_803 = 20
                                                                        Else
                                                                            combopuntos_803.BackColor = Color.Red
                                                                            tabdatos_803.SelectedIndex = 0
                                                                            Exit Sub
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' The text 'Select' counts as no soil chosen. The chosen name is later matched exactly
        ' against the first field of each Soil.dbf line.
        If combosuelo_803.Text = "Select" Then
            combosuelo_803.BackColor = Color.Red
            tabdatos_803.SelectedIndex = 0
            Exit Sub
        End If
        Dim tipo_803 As String = combosuelo_803.Text

        'entrada de datos Δ/H
        If txtdeltah_803.Text = "" Then
            txtdeltah_803.BackColor = Color.Red
            tabdatos_803.SelectedIndex = 0
            Exit Sub
        End If
        ' Only emptiness is checked here. The box is read-only and slider_803 fills it with values
        ' from −1.0 to 1.0.
        Dim deltah_803 As Double = txtdeltah_803.Text
        'entrada de datos kh y kv
        Dim kh_803, kv_803 As Double
        ' kh and kv are read and required to be non-negative only when the seismic option is
        ' ticked. Otherwise both stay 0, and the dynamic routine is not called.
        If check3_803.Checked = True Then
            If txtkh_803.Text = "" Then
                txtkh_803.BackColor = Color.Red
                tabdatos_803.SelectedIndex = 0
                Exit Sub
            End If
            kh_803 = txtkh_803.Text
            If kh_803 < 0 Then
                txtkh_803.BackColor = Color.GreenYellow
                tabdatos_803.SelectedIndex = 0
                Exit Sub
            End If
            If txtkv_803.Text = "" Then
                txtkv_803.BackColor = Color.Red
                tabdatos_803.SelectedIndex = 0
                Exit Sub
            End If
            kv_803 = txtkv_803.Text
            If kv_803 < 0 Then
                txtkv_803.BackColor = Color.GreenYellow
                tabdatos_803.SelectedIndex = 0
                Exit Sub
            End If
        Else

        End If

        'entrada de datos P
        Dim Ps_803 As Double
        If txtp_803.Text = "" Then
            txtp_803.BackColor = Color.Red
            tabdatos_803.SelectedIndex = 0
            Exit Sub
        End If

        ' The surcharge is brought to T/m2. US multiplies k/ft2 by 4.88243 and SI multiplies kN/m2
        ' by 0.101972, so 10 kN/m2 gives 1.01972 T/m2. The report divides by the same factors to
        ' show the value again. Ps_803 has no range check, and with an unrecognised unit string it
        ' stays 0.
        If gallalia_main.unidades = "MKS" Then
            Ps_803 = txtp_803.Text
        Else
            If gallalia_main.unidades = "US" Then
                Ps_803 = txtp_803.Text * 4.88243
            Else
                If gallalia_main.unidades = "SI" Then
                    Ps_803 = txtp_803.Text * 0.101972
                Else

                End If
            End If
        End If

        ' x1 is a length, converted the same way as Ha, and it must not be negative.
        Dim x1_803 As Double
        If txtx1_803.Text = "" Then
            txtx1_803.BackColor = Color.Red
            tabdatos_803.SelectedIndex = 0
            Exit Sub
        End If
        If gallalia_main.unidades = "MKS" Then
            x1_803 = txtx1_803.Text
        Else
            If gallalia_main.unidades = "US" Then
                x1_803 = txtx1_803.Text * 0.3048
            Else
                If gallalia_main.unidades = "SI" Then
                    x1_803 = txtx1_803.Text * 1.0
                Else

                End If
            End If
        End If

        If x1_803 < 0 Then
            txtx1_803.BackColor = Color.GreenYellow
            tabdatos_803.SelectedIndex = 0
            Exit Sub
        End If

        Dim cs_803 As Integer
        Dim x2_803 As Double
        ' cs_803 is 2 when check4_803 supplies x2 and 1 otherwise. When it is 1, x2_803 stays 0
        ' and is still passed to Emp_sobrecarga.
        If check4_803.Checked = True Then

            If txtx2_803.Text = "" Then
                txtx2_803.BackColor = Color.Red
                tabdatos_803.SelectedIndex = 0
                Exit Sub
            End If
            If gallalia_main.unidades = "MKS" Then
                x2_803 = txtx2_803.Text
            Else
                If gallalia_main.unidades = "US" Then
                    x2_803 = txtx2_803.Text * 0.3048
                Else
                    If gallalia_main.unidades = "SI" Then
                        x2_803 = txtx2_803.Text * 1.0
                    Else

                    End If
                End If
            End If

            If x2_803 < 0 Then
                txtx2_803.BackColor = Color.GreenYellow
                tabdatos_803.SelectedIndex = 0
                Exit Sub
            End If
            cs_803 = 2
        Else
            cs_803 = 1
        End If

        'ABRIR FICHERO A LEER 'SOIL.DBF' ARCHIVO DE SUELOS
        'SELECCIONAR SUELO DESEADO Y PASARLE VARIABLES (gamma_803,fi_803,miu_803,c_803,qa_803)
        Dim sr3 As System.IO.StreamReader
        ' From here on, errors jump to salir and show 'Program error, please report!' instead of
        ' the data-entry message. This covers opening and reading Soil.dbf and everything in the
        ' calculation and report.
        On Error GoTo salir
        Dim archivoSoil As String = System.Windows.Forms.Application.StartupPath & "\Resources\Soil.dbf"
        sr3 = New System.IO.StreamReader(archivoSoil)
        Dim leer3 As String = sr3.ReadToEnd()
        sr3.Close()

        ' The line ends are normalised and split exactly as in the load handler, so blank lines
        ' and the trailing empty line are skipped the same way.
        leer3 = Replace(leer3, vbCr, vbLf)
        leer3 = Replace(leer3, vbLf & vbLf, vbLf)
        'Ahora recorremos cada una de las lineas
        Dim sp3 As String()
        sp3 = Split(leer3, vbLf)

        Dim ln3 As String()
        Dim a3 As Integer
        Dim gamma_803, fi_803, miu_803, c_803, qa_803 As Double
        ' The first line whose name equals tipo_803 wins, and any later duplicates are never read.
        ' GoTo Quit3 leaves the loop with ln3 still holding the matched line, which the
        ' calculation note reads later. Fields 1 to 5 are unit weight, φ, μ, cohesion and σa, as
        ' the note labels them.
        For a3 = 1 To UBound(sp3) + 1
            ln3 = Split(sp3.GetValue(a3 - 1), vbTab)

            If ln3.GetValue(0) = "" Then
                Continue For
            End If

            If ln3.GetValue(0) = tipo_803 Then
                If gallalia_main.unidades = "MKS" Then
                    gamma_803 = ln3.GetValue(1)
                    fi_803 = ln3.GetValue(2)
                    miu_803 = ln3.GetValue(3)
                    c_803 = ln3.GetValue(4)
                    qa_803 = ln3.GetValue(5)
                Else
                    ' US multiplies the unit weight by 16.0185 and the two stresses by 4.88243. SI
                    ' multiplies all three by 0.101972, so 18 kN/m3 gives about 1.835 T/m3. φ and
                    ' μ are used as read in every system.
                    If gallalia_main.unidades = "US" Then
                        gamma_803 = ln3.GetValue(1) * 16.0185
                        fi_803 = ln3.GetValue(2)
                        miu_803 = ln3.GetValue(3)
                        c_803 = ln3.GetValue(4) * 4.88243
                        qa_803 = ln3.GetValue(5) * 4.88243
                    Else
                        If gallalia_main.unidades = "SI" Then
                            gamma_803 = ln3.GetValue(1) * 0.101972
                            fi_803 = ln3.GetValue(2)
                            miu_803 = ln3.GetValue(3)
                            c_803 = ln3.GetValue(4) * 0.101972
                            qa_803 = ln3.GetValue(5) * 0.101972
                        Else

                        End If
                    End If
                End If
                GoTo Quit3
            End If

        Next

        ' This is reached only when no line matched. The combo is marked red and the sub returns
        ' before the progress bar starts.
        MessageBox.Show("Error: soil not found!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        combosuelo_803.BackColor = Color.Red
        Exit Sub

Quit3:
        'AVANCE 1 PASO EN LA BARRA DE PROGRESO
        Timer1.Enabled = True
        ' The progress bar starts only after all inputs and the soil have been resolved. The Hw
        ' and angle checks below can still exit after it has started.
        barra_803.Value = 0

        'MANEJO DE ERRORES EN VARIABLES:
        'advertencias al cálculo
        If hw_803 > ha_803 Then
            ' Hw is measured downward from the surface, so a water depth greater than the wall
            ' depth is refused; equal values pass. Both values are in metres at this point, so the
            ' comparison holds in every unit system.
            tabdatos_803.SelectedIndex = 0
            MessageBox.Show("Error: Hw ≤ Ha", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' δ and θ may each be at most 45 degrees, and 45 itself passes.
        If delta_803 <= 45 Then
        Else
            tabdatos_803.SelectedIndex = 0
            MessageBox.Show("Error: δ ≤ 45⁰", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If teta_803 <= 45 Then
        Else
            tabdatos_803.SelectedIndex = 0
            MessageBox.Show("Error: θ ≤ 45⁰", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'CÁLCULO DE EMPUJES DE TIERRA:
        'EMPUJE ACTIVO
        'Empuje activo: Sistema diapositivo utilizado para los cálculos de empujes activos en elementos geotécnicos.
        beta_803 = beta_803 * fi_803
        ' beta_803 was turned into degrees on the line above: with '2/3φ' and φ = 30 it becomes
        ' 20. That step must come after the soil lookup, which is where fi_803 is set. These
        ' coefficients start at 0 and are passed to the subrutinas_800 routines, and the report
        ' prints whatever they hold after those calls.
        Dim Ka, Kp, Ko, K, i_teta, i_beta, Ikae, Ikpe, kae, kpe, keh, Ikeh As Double

        ' Static run. It receives the five static lists emptied above, together with the inputs in
        ' tonnes and metres.
        My.Forms.subrutinas_800.Emp_coulomb(ha_803, cwater_803, hw_803, delta_803, teta_803, beta_803, puntos_803, gamma_803, fi_803, deltah_803, Ka, Kp, Ko, K, i_teta, i_beta, vecrisoilest_803, vechisoilest_803, vecpmaxsoilest_803, vecpisoilest_803, veczisoilest_803)

        'Resultados:
        'Empuje estático:
        txtres_803.AppendText("Static pressure coefficients")
        txtres_803.AppendText(Chr(13) + Chr(10))
        ' Warnings never stop the run. Each one appends a red line to the report and sets both
        ' warning icons.
        If delta_803 <= fi_803 Then
        Else
            txtres_803.SelectionColor = Color.Red
            txtres_803.AppendText("Soil angle greater than friction angle")
            ' Restoring ForeColor keeps the red colour to the warning line alone.
            txtres_803.SelectionColor = txtres_803.ForeColor
            txtres_803.AppendText(Chr(13) + Chr(10))
            lblwarn1_803.Image = My.Resources.Resource1.warn
            lblwarn2_803.Image = My.Resources.Resource1.warn
        End If
        If teta_803 <= fi_803 Then
        Else
            txtres_803.SelectionColor = Color.Red
            txtres_803.AppendText("Wall angle greater than friction angle")
            txtres_803.SelectionColor = txtres_803.ForeColor
            txtres_803.AppendText(Chr(13) + Chr(10))
            lblwarn1_803.Image = My.Resources.Resource1.warn
            lblwarn2_803.Image = My.Resources.Resource1.warn
        End If
        txtres_803.AppendText("Ka (active p.) = " & Format(Ka, "###,###,##0.000"))
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText("Kp (passive p.) = " & Format(Kp, "###,###,##0.000"))
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText("Ko (at-rest) = " & Format(Ko, "###,###,##0.000"))
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText("K (Δ/H) = " & Format(K, "###,###,##0.000"))
        txtres_803.AppendText(Chr(13) + Chr(10))
        ' Both comparisons are strict, so equal coefficients also trigger the warning.
        If Ka < Ko And Ko < Kp Then
        Else
            txtres_803.SelectionColor = Color.Red
            txtres_803.AppendText("Coefficients do not fulfill the condition Ka < Ko < Kp")
            txtres_803.SelectionColor = txtres_803.ForeColor
            txtres_803.AppendText(Chr(13) + Chr(10))
            lblwarn1_803.Image = My.Resources.Resource1.warn
            lblwarn2_803.Image = My.Resources.Resource1.warn
        End If
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText("Resultant static forces")
        txtres_803.AppendText(Chr(13) + Chr(10))
        Dim i As Integer
        ' One line is printed per resultant, numbered from 1. Forces are stored in T/m. US divides
        ' them by 1.48816 to show k/ft and divides heights by 0.3048, while SI divides forces by
        ' 0.101972 to show kN/m. For example, 14.88 T/m prints as 10.00 k/ft, and 2.5 T/m prints
        ' as 24.52 kN/m.
        For i = 1 To vecrisoilest_803.Count
            If gallalia_main.unidades = "MKS" Then
                txtres_803.AppendText(i & " - R [T/m] = " & Format(vecrisoilest_803(i - 1), "###,###,##0.00") & ", z [m] = " & Format(vechisoilest_803(i - 1), "###,###,##0.00"))
                txtres_803.AppendText(Chr(13) + Chr(10))
            Else
                If gallalia_main.unidades = "US" Then
                    txtres_803.AppendText(i & " - R [k/ft] = " & Format(vecrisoilest_803(i - 1) / 1.48816, "###,###,##0.00") & ", z [ft] = " & Format(vechisoilest_803(i - 1) / 0.3048, "###,###,##0.00"))
                    txtres_803.AppendText(Chr(13) + Chr(10))
                Else
                    If gallalia_main.unidades = "SI" Then
                        txtres_803.AppendText(i & " - R [kN/m] = " & Format(vecrisoilest_803(i - 1) / 0.101972, "###,###,##0.00") & ", z [m] = " & Format(vechisoilest_803(i - 1) / 1, "###,###,##0.00"))
                        txtres_803.AppendText(Chr(13) + Chr(10))
                    Else

                    End If
                End If
            End If

        Next
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText("Static pressure diagram")
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText(Chr(13) + Chr(10))
        If gallalia_main.unidades = "MKS" Then
            txtres_803.AppendText("#, z [m], P [T/m2]")
            txtres_803.AppendText(Chr(13) + Chr(10))
        Else
            If gallalia_main.unidades = "US" Then
                txtres_803.AppendText("#, z [ft], P [k/ft2]")
                txtres_803.AppendText(Chr(13) + Chr(10))
            Else
                If gallalia_main.unidades = "SI" Then
                    txtres_803.AppendText("#, z [m], P [kN/m2]")
                    txtres_803.AppendText(Chr(13) + Chr(10))
                Else

                End If
            End If
        End If

        ' Each diagram row gives a height z and a pressure P. The format '###,###,##0.00' prints
        ' two decimals with thousands separators, so 1234.5 prints as 1,234.50. US divides
        ' pressure by 4.88243 and SI by 0.101972.
        For i = 1 To vecpisoilest_803.Count
            If gallalia_main.unidades = "MKS" Then
                txtres_803.AppendText(i & ", " & Format(veczisoilest_803(i - 1), "###,###,##0.00") & ", " & Format(vecpisoilest_803(i - 1), "###,###,##0.00"))
                txtres_803.AppendText(Chr(13) + Chr(10))
            Else
                If gallalia_main.unidades = "US" Then
                    txtres_803.AppendText(i & ", " & Format(veczisoilest_803(i - 1) / 0.3048, "###,###,##0.00") & ", " & Format(vecpisoilest_803(i - 1) / 4.88243, "###,###,##0.00"))
                    txtres_803.AppendText(Chr(13) + Chr(10))
                Else
                    If gallalia_main.unidades = "SI" Then
                        txtres_803.AppendText(i & ", " & Format(veczisoilest_803(i - 1) / 1, "###,###,##0.00") & ", " & Format(vecpisoilest_803(i - 1) / 0.101972, "###,###,##0.00"))
                        txtres_803.AppendText(Chr(13) + Chr(10))
                    Else

                    End If
                End If
            End If

        Next
        txtres_803.AppendText(Chr(13) + Chr(10))
        'Empuje dinámico:
        txtres_803.AppendText(Chr(13) + Chr(10))
        ' The dynamic block runs only with check3_803 ticked. It receives the same inputs as the
        ' static run, plus kh and kv.
        If check3_803.Checked = True Then
            ' Empuje dinámico: Sistema diapositivo utilizado para los cálculos de empujes activos en elementos geotécnicos.

            My.Forms.subrutinas_800.Emp_mononobe(ha_803, cwater_803, hw_803, delta_803, teta_803, beta_803, puntos_803, gamma_803, fi_803, deltah_803, kh_803, kv_803, Ka, Kp, Ko, K, i_teta, i_beta, Ikae, Ikpe, kae, kpe, keh, Ikeh, vecrisoildin_803, vechisoildin_803, vecpmaxsoildin_803, vecpisoildin_803, veczisoildin_803)

            'Resultados:
            txtres_803.AppendText("Dynamic (total) pressure coefficients")
            txtres_803.AppendText(Chr(13) + Chr(10))
            ' The dynamic coefficients kae, kpe, keh and Ikeh are printed under the same Ka, Kp,
            ' Ko and K captions as the static ones.
            txtres_803.AppendText("Ka (active p.) = " & Format(kae, "###,###,##0.000"))
            txtres_803.AppendText(Chr(13) + Chr(10))
            txtres_803.AppendText("Kp (passive p.) = " & Format(kpe, "###,###,##0.000"))
            txtres_803.AppendText(Chr(13) + Chr(10))
            txtres_803.AppendText("Ko (at-rest) = " & Format(keh, "###,###,##0.000"))
            txtres_803.AppendText(Chr(13) + Chr(10))
            txtres_803.AppendText("K (Δ/H) = " & Format(Ikeh, "###,###,##0.000"))
            txtres_803.AppendText(Chr(13) + Chr(10))
            ' This is the same strict ordering check as in the static block, applied to the
            ' dynamic coefficients.
            If kae < keh And keh < kpe Then

            Else
                txtres_803.SelectionColor = Color.Red
                txtres_803.AppendText("Coefficients do not fulfill the condition Ka < Ko < Kp")
                txtres_803.SelectionColor = txtres_803.ForeColor
                txtres_803.AppendText(Chr(13) + Chr(10))
                lblwarn1_803.Image = My.Resources.Resource1.warn
                lblwarn2_803.Image = My.Resources.Resource1.warn
            End If
            txtres_803.AppendText(Chr(13) + Chr(10))
            txtres_803.AppendText("Resultant dynamic forces")
            txtres_803.AppendText(Chr(13) + Chr(10))
            ' The numbering and unit conversions are the same as for the static resultants.
            For i = 1 To vecrisoildin_803.Count
                If gallalia_main.unidades = "MKS" Then
                    txtres_803.AppendText(i & " - R [T/m] = " & Format(vecrisoildin_803(i - 1), "###,###,##0.00") & ", z [m] = " & Format(vechisoildin_803(i - 1), "###,###,##0.00"))
                    txtres_803.AppendText(Chr(13) + Chr(10))
                Else
                    If gallalia_main.unidades = "US" Then
                        txtres_803.AppendText(i & " - R [k/ft] = " & Format(vecrisoildin_803(i - 1) / 1.48816, "###,###,##0.00") & ", z [ft] = " & Format(vechisoildin_803(i - 1) / 0.3048, "###,###,##0.00"))
                        txtres_803.AppendText(Chr(13) + Chr(10))
                    Else
                        If gallalia_main.unidades = "SI" Then
                            txtres_803.AppendText(i & " - R [kN/m] = " & Format(vecrisoildin_803(i - 1) / 0.101972, "###,###,##0.00") & ", z [m] = " & Format(vechisoildin_803(i - 1) / 1, "###,###,##0.00"))
                            txtres_803.AppendText(Chr(13) + Chr(10))
                        Else

                        End If
                    End If
                End If

            Next
            txtres_803.AppendText(Chr(13) + Chr(10))
            txtres_803.AppendText("Dynamic pressure diagram")
            txtres_803.AppendText(Chr(13) + Chr(10))
            txtres_803.AppendText(Chr(13) + Chr(10))
            If gallalia_main.unidades = "MKS" Then
                txtres_803.AppendText("#, z [m], P [T/m2]")
                txtres_803.AppendText(Chr(13) + Chr(10))
            Else
                If gallalia_main.unidades = "US" Then
                    txtres_803.AppendText("#, z [ft], P [k/ft2]")
                    txtres_803.AppendText(Chr(13) + Chr(10))
                Else
                    If gallalia_main.unidades = "SI" Then
                        txtres_803.AppendText("#, z [m], P [kN/m2]")
                        txtres_803.AppendText(Chr(13) + Chr(10))
                    Else

                    End If
                End If
            End If

            For i = 1 To vecpisoildin_803.Count
                If gallalia_main.unidades = "MKS" Then
                    txtres_803.AppendText(i & ", " & Format(veczisoildin_803(i - 1), "###,###,##0.00") & ", " & Format(vecpisoildin_803(i - 1), "###,###,##0.00"))
                    txtres_803.AppendText(Chr(13) + Chr(10))
                Else
                    If gallalia_main.unidades = "US" Then
                        txtres_803.AppendText(i & ", " & Format(veczisoildin_803(i - 1) / 0.3048, "###,###,##0.00") & ", " & Format(vecpisoildin_803(i - 1) / 4.88243, "###,###,##0.00"))
                        txtres_803.AppendText(Chr(13) + Chr(10))
                    Else
                        If gallalia_main.unidades = "SI" Then
                            txtres_803.AppendText(i & ", " & Format(veczisoildin_803(i - 1) / 1, "###,###,##0.00") & ", " & Format(vecpisoildin_803(i - 1) / 0.101972, "###,###,##0.00"))
                            txtres_803.AppendText(Chr(13) + Chr(10))
                        Else

                        End If
                    End If
                End If

            Next
            txtres_803.AppendText(Chr(13) + Chr(10))
            txtres_803.AppendText(Chr(13) + Chr(10))
        Else

        End If
        'Empuje por sobrecarga:
        'Empuje sobrecarga: Sistema diapositivo utilizado para los cálculos de empujes activos en elementos geotécnicos.
        My.Forms.subrutinas_800.Emp_sobrecarga(ha_803, delta_803, teta_803, beta_803, puntos_803, fi_803, cs_803, Ps_803, x1_803, x2_803, K, vecrisurcharge_803, vechisurcharge_803, vecpmaxsurcharge_803, vecpisurcharge_803, veczisurcharge_803)

        'Resultados:
        'Empuje sobrecarga:
        txtres_803.AppendText("Surcharge resultant forces")
        ' Emp_sobrecarga above runs on every calculation. It receives K as it stands after the
        ' calls before it, cs_803, the load Ps_803 in T/m2, and x1 and x2 in metres. Its output is
        ' printed with the same numbering and conversions as the static resultants.
        txtres_803.AppendText(Chr(13) + Chr(10))
        For i = 1 To vecrisurcharge_803.Count
            If gallalia_main.unidades = "MKS" Then
                txtres_803.AppendText(i & " - R [T/m] = " & Format(vecrisurcharge_803(i - 1), "###,###,##0.00") & ", z [m] = " & Format(vechisurcharge_803(i - 1), "###,###,##0.00"))
                txtres_803.AppendText(Chr(13) + Chr(10))
            Else
                If gallalia_main.unidades = "US" Then
                    txtres_803.AppendText(i & " - R [k/ft] = " & Format(vecrisurcharge_803(i - 1) / 1.48816, "###,###,##0.00") & ", z [ft] = " & Format(vechisurcharge_803(i - 1) / 0.3048, "###,###,##0.00"))
                    txtres_803.AppendText(Chr(13) + Chr(10))
                Else
                    If gallalia_main.unidades = "SI" Then
                        txtres_803.AppendText(i & " - R [kN/m] = " & Format(vecrisurcharge_803(i - 1) / 0.101972, "###,###,##0.00") & ", z [m] = " & Format(vechisurcharge_803(i - 1) / 1, "###,###,##0.00"))
                        txtres_803.AppendText(Chr(13) + Chr(10))
                    Else

                    End If
                End If
            End If

        Next
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText("Surcharge pressure diagram")
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText(Chr(13) + Chr(10))
        If gallalia_main.unidades = "MKS" Then
            txtres_803.AppendText("#, z [m], P [T/m2]")
            txtres_803.AppendText(Chr(13) + Chr(10))
        Else
            If gallalia_main.unidades = "US" Then
                txtres_803.AppendText("#, z [ft], P [k/ft2]")
                txtres_803.AppendText(Chr(13) + Chr(10))
            Else
                If gallalia_main.unidades = "SI" Then
                    txtres_803.AppendText("#, z [m], P [kN/m2]")
                    txtres_803.AppendText(Chr(13) + Chr(10))
                Else

                End If
            End If
        End If

        For i = 1 To vecpisurcharge_803.Count
            If gallalia_main.unidades = "MKS" Then
                txtres_803.AppendText(i & ", " & Format(veczisurcharge_803(i - 1), "###,###,##0.00") & ", " & Format(vecpisurcharge_803(i - 1), "###,###,##0.00"))
                txtres_803.AppendText(Chr(13) + Chr(10))
            Else
                If gallalia_main.unidades = "US" Then
                    txtres_803.AppendText(i & ", " & Format(veczisurcharge_803(i - 1) / 0.3048, "###,###,##0.00") & ", " & Format(vecpisurcharge_803(i - 1) / 4.88243, "###,###,##0.00"))
                    txtres_803.AppendText(Chr(13) + Chr(10))
                Else
                    If gallalia_main.unidades = "SI" Then
                        txtres_803.AppendText(i & ", " & Format(veczisurcharge_803(i - 1) / 1, "###,###,##0.00") & ", " & Format(vecpisurcharge_803(i - 1) / 0.101972, "###,###,##0.00"))
                        txtres_803.AppendText(Chr(13) + Chr(10))
                    Else

                    End If
                End If
            End If

        Next
        ' The next call plots the freshly filled lists. opcion1_803 was set at the start, so the
        ' static diagram is the one drawn.
        txtres_803.AppendText(Chr(13) + Chr(10))

        'DIBUJAR EL DIAGRAMA DE EMPUJES:
        Graficar_emp_803()

        'SALTO DE LÍNEA:
        txtres_803.AppendText(Chr(13) + Chr(10))


        'NOTA DE CÁLCULO:
        '------------------------------------------------------------------------------------------------------------------------------

        txtres_803.SelectionFont = New System.Drawing.Font(txtres_803.Font, System.Drawing.FontStyle.Bold)
        txtres_803.AppendText("<<<Calculation note>>>")
        txtres_803.SelectionFont = New System.Drawing.Font(txtres_803.Font, System.Drawing.FontStyle.Regular)
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText(Chr(13) + Chr(10))

        ' The note starts with a fixed heading that includes the program version held by
        ' gallalia_main.
        txtres_803.AppendText("Gallalia SDS - Tools " & gallalia_main.version & ", All rights reserved @ RENRETRO " & gallalia_main.version)
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText("Design: Soil pressure, Type: N/A, Code: N/A")
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText("Description: N/A")
        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText(Chr(13) + Chr(10))

        txtres_803.AppendText("Entry data")
        txtres_803.AppendText(Chr(13) + Chr(10))

        txtres_803.AppendText(Chr(13) + Chr(10))

        txtres_803.AppendText("Dimensions")
        txtres_803.AppendText(Chr(13) + Chr(10))

        ' The note echoes the raw text of each input in the user's units, next to the unit labels
        ' set by the load handler. Optional inputs appear only when their checkbox is ticked.
        txtres_803.AppendText(Label1.Text & " = " & txtha_803.Text & Chr(13) & Chr(10))
        If check1_803.Checked = True Then
            txtres_803.AppendText(Label2.Text & " = " & txthw_803.Text & Chr(13) & Chr(10))
        Else

        End If
        txtres_803.AppendText(Label3.Text & " = " & txtdelta_803.Text & Chr(13) & Chr(10))
        txtres_803.AppendText(Label4.Text & " = " & txtteta_803.Text & Chr(13) & Chr(10))
        txtres_803.AppendText(Label5.Text & " = " & combobeta_803.Text & Chr(13) & Chr(10))

        txtres_803.AppendText(Chr(13) + Chr(10))
        txtres_803.AppendText("Parameters")
        txtres_803.AppendText(Chr(13) + Chr(10))

        txtres_803.AppendText("Calculation points = " & combopuntos_803.Text & Chr(13) & Chr(10))
        txtres_803.AppendText("Soil = " & combosuelo_803.Text & Chr(13) & Chr(10))
        ' MKS prints the values held in the variables, which match the file's values because MKS
        ' applies no factor. The two other systems print the raw fields from ln3.
        If gallalia_main.unidades = "MKS" Then
            txtres_803.AppendText("(γs [T/m3] = " & gamma_803 & ", φ [⁰] = " & fi_803 & ", μ = " & miu_803 & ", c [T/m2] = " & c_803 & ", σa [T/m2] = " & qa_803 & ")" & Chr(13) & Chr(10))

        ElseIf gallalia_main.unidades = "US" Then
            ' gamma_803, c_803 and qa_803 hold T and m; ln3 is still the soil's line as read, in the
            ' user's units.
            txtres_803.AppendText("(γs [k/ft3] = " & ln3.GetValue(1) & ", φ [⁰] = " & fi_803 & ", μ = " & miu_803 & ", c [k/ft2] = " & ln3.GetValue(4) & ", σa [k/ft2] = " & ln3.GetValue(5) & ")" & Chr(13) & Chr(10))

        ElseIf gallalia_main.unidades = "SI" Then
            txtres_803.AppendText("(γs [kN/m3] = " & ln3.GetValue(1) & ", φ [⁰] = " & fi_803 & ", μ = " & miu_803 & ", c [kN/m2] = " & ln3.GetValue(4) & ", σa [kN/m2] = " & ln3.GetValue(5) & ")" & Chr(13) & Chr(10))

        Else

        End If
        txtres_803.AppendText("Δ/H = " & txtdeltah_803.Text & Chr(13) & Chr(10))
        If check3_803.Checked = True Then
            txtres_803.AppendText(Label13.Text & " = " & txtkh_803.Text & Chr(13) & Chr(10))
            txtres_803.AppendText(Label14.Text & " = " & txtkv_803.Text & Chr(13) & Chr(10))
        Else

        End If

        txtres_803.AppendText(Chr(13) + Chr(10))

        txtres_803.AppendText("Loads")
        txtres_803.AppendText(Chr(13) + Chr(10))

        txtres_803.AppendText(Label15.Text & " = " & txtp_803.Text & Chr(13) & Chr(10))
        txtres_803.AppendText(Label16.Text & " = " & txtx1_803.Text & Chr(13) & Chr(10))
        If check4_803.Checked = True Then
            txtres_803.AppendText(Label17.Text & " = " & txtx2_803.Text & Chr(13) & Chr(10))
        Else

        End If

        txtres_803.AppendText(Chr(13) + Chr(10))

        'PANEL STATUS BAR:
        RibbonButton1.SmallImage = My.Resources.Resource1.results_green
        ' The status reaches 'Available' only here, once the report and chart are complete. The
        ' input handlers compare against this exact text to mark results obsolete.
        RibbonLabel1.Text = "Results: Available"


Quit4:  Exit Sub

' errores3 catches conversion errors in the input section, and salir catches errors from the soil
' file onwards. Both show their message and leave through Quit4, so a run that fails before the
' end keeps the status 'Results: Not available'.
errores3:
        MessageBox.Show("Data entry error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        GoTo Quit4

salir:
        MessageBox.Show("Program error, please report!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        GoTo Quit4

    End Sub

    ''' <summary>
    ''' Redraws the chart from the lists of the last calculation. opcion1 selects the static
    ''' diagram, opcion2 the dynamic one and opcion3 the surcharge. It converts tonnes and metres to
    ''' the active units and fills ds1 with the pressure points and ds2 with the resultants, each
    ''' carrying a numbered label. When check1_803 is ticked it also fills ds3 with the water-table
    ''' line. It recomputes nothing, so it can run whenever a radio button changes.
    ''' </summary>
    Private Sub Graficar_emp_803()

        chart1_803.ChartGroups(0).ChartData.SeriesList.Clear()
        ds1_803 = chart1_803.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        ds2_803 = chart1_803.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        ds3_803 = chart1_803.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        If gallalia_main.unidades = "MKS" Then
            chart1_803.ChartArea.AxisX.Text = "P [T/m2]"
            chart1_803.ChartArea.AxisY.Text = "z [m]"
        ElseIf gallalia_main.unidades = "US" Then
            chart1_803.ChartArea.AxisX.Text = "P [k/ft2]"
            chart1_803.ChartArea.AxisY.Text = "z [ft]"
        ElseIf gallalia_main.unidades = "SI" Then
            chart1_803.ChartArea.AxisX.Text = "P [kN/m2]"
            chart1_803.ChartArea.AxisY.Text = "z [m]"
        Else

        End If
        chart1_803.Footer.Text = "(z, P)"
        chart1_803.ChartLabels.LabelsCollection.Clear()

        Dim puntos1_803 As Integer
        Dim puntos2_803 As Integer

        ' With no radio button checked, the chart is left cleared and empty.
        If opcion1_803.Checked = True Then
            puntos1_803 = vecpisoilest_803.Count
            puntos2_803 = vecpmaxsoilest_803.Count
        ElseIf opcion2_803.Checked = True Then
            puntos1_803 = vecpisoildin_803.Count
            puntos2_803 = vecpmaxsoildin_803.Count
        ElseIf opcion3_803.Checked = True Then
            puntos1_803 = vecpisurcharge_803.Count
            puntos2_803 = vecpmaxsurcharge_803.Count
        Else

            Exit Sub
        End If

        ' The arrays are sized to the point count. With empty lists the upper bound is −1, which
        ' gives zero-length arrays and an empty series instead of an error.
        Dim x_803(puntos1_803 - 1) As Double
        Dim y_803(puntos1_803 - 1) As Double

        Dim i As Integer

        ' The conversions are the same as in the report: US divides pressure by 4.88243 and height
        ' by 0.3048, and SI divides pressure by 0.101972. ds1 therefore holds display-unit values,
        ' which the mouse-move footer reads directly.
        For i = 0 To puntos1_803 - 1

            If gallalia_main.unidades = "MKS" Then
                If opcion1_803.Checked = True Then
                    x_803(i) = vecpisoilest_803.Item(i)
                    y_803(i) = veczisoilest_803.Item(i)
                ElseIf opcion2_803.Checked = True Then
                    x_803(i) = vecpisoildin_803.Item(i)
                    y_803(i) = veczisoildin_803.Item(i)
                ElseIf opcion3_803.Checked = True Then
                    x_803(i) = vecpisurcharge_803.Item(i)
                    y_803(i) = veczisurcharge_803.Item(i)
                Else
                End If
            Else
                If gallalia_main.unidades = "US" Then
                    If opcion1_803.Checked = True Then
                        x_803(i) = vecpisoilest_803.Item(i) / 4.88243
                        y_803(i) = veczisoilest_803.Item(i) / 0.3048
                    ElseIf opcion2_803.Checked = True Then
                        x_803(i) = vecpisoildin_803.Item(i) / 4.88243
                        y_803(i) = veczisoildin_803.Item(i) / 0.3048
                    ElseIf opcion3_803.Checked = True Then
                        x_803(i) = vecpisurcharge_803.Item(i) / 4.88243
                        y_803(i) = veczisurcharge_803.Item(i) / 0.3048
                    Else
                    End If
                Else
                    If gallalia_main.unidades = "SI" Then
                        If opcion1_803.Checked = True Then
                            x_803(i) = vecpisoilest_803.Item(i) / 0.101972
                            y_803(i) = veczisoilest_803.Item(i) / 1.0
                        ElseIf opcion2_803.Checked = True Then
                            x_803(i) = vecpisoildin_803.Item(i) / 0.101972
                            y_803(i) = veczisoildin_803.Item(i) / 1.0
                        ElseIf opcion3_803.Checked = True Then
                            x_803(i) = vecpisurcharge_803.Item(i) / 0.101972
                            y_803(i) = veczisurcharge_803.Item(i) / 1.0
                        Else
                        End If
                    Else
                    End If
                End If
            End If

        Next

        ' The whole converted arrays are loaded into the profile series at once.
        ds1_803.X.CopyDataIn(x_803)
        ds1_803.Y.CopyDataIn(y_803)

        ' Insertar valores de presiones máximas
        For i = 0 To puntos2_803 - 1
            ' Each maximum pressure is plotted at the height of the resultant with the same index
            ' in vechi, so those two lists must line up.
            If gallalia_main.unidades = "MKS" Then
                If opcion1_803.Checked = True Then
                    ds2_803.X.Add(vecpmaxsoilest_803.Item(i))
                    ds2_803.Y.Add(vechisoilest_803.Item(i))
                ElseIf opcion2_803.Checked = True Then
                    ds2_803.X.Add(vecpmaxsoildin_803.Item(i))
                    ds2_803.Y.Add(vechisoildin_803.Item(i))
                ElseIf opcion3_803.Checked = True Then
                    ds2_803.X.Add(vecpmaxsurcharge_803.Item(i))
                    ds2_803.Y.Add(vechisurcharge_803.Item(i))
                Else
                End If
            Else
                If gallalia_main.unidades = "US" Then
                    If opcion1_803.Checked = True Then
                        ds2_803.X.Add(vecpmaxsoilest_803.Item(i) / 4.88243)
                        ds2_803.Y.Add(vechisoilest_803.Item(i) / 0.3048)
                    ElseIf opcion2_803.Checked = True Then
                        ds2_803.X.Add(vecpmaxsoildin_803.Item(i) / 4.88243)
                        ds2_803.Y.Add(vechisoildin_803.Item(i) / 0.3048)
                    ElseIf opcion3_803.Checked = True Then
                        ds2_803.X.Add(vecpmaxsurcharge_803.Item(i) / 4.88243)
                        ds2_803.Y.Add(vechisurcharge_803.Item(i) / 0.3048)
                    Else
                    End If
                Else
                    If gallalia_main.unidades = "SI" Then
                        If opcion1_803.Checked = True Then
                            ds2_803.X.Add(vecpmaxsoilest_803.Item(i) / 0.101972)
                            ds2_803.Y.Add(vechisoilest_803.Item(i) / 1.0)
                        ElseIf opcion2_803.Checked = True Then
                            ds2_803.X.Add(vecpmaxsoildin_803.Item(i) / 0.101972)
                            ds2_803.Y.Add(vechisoildin_803.Item(i) / 1.0)
                        ElseIf opcion3_803.Checked = True Then
                            ds2_803.X.Add(vecpmaxsurcharge_803.Item(i) / 0.101972)
                            ds2_803.Y.Add(vechisurcharge_803.Item(i) / 1.0)
                        Else
                        End If
                    Else
                    End If
                End If
            End If
        Next

        'dibujar lineas de agua (tomada como triángulo: empuje de agua más empuje de sobrecarga del material demás muy pequeña)
        If check1_803.Checked = True Then

            ' The water line is a horizontal segment that spans the pressures of the chosen
            ' diagram. maxposi and maxnega start from the first point, and the loop then finds the
            ' largest and smallest values; with no points both stay 0.
            Dim maxposi_803 As Double = 0.0
            Dim maxnega_803 As Double = 0.0

            'busqueda de maximos y minimo
            If puntos1_803 = 0 Then

            Else
                If opcion1_803.Checked = True Then
                    maxposi_803 = vecpisoilest_803.Item(0)
                    maxnega_803 = vecpisoilest_803.Item(0)
                ElseIf opcion2_803.Checked = True Then
                    maxposi_803 = vecpisoildin_803.Item(0)
                    maxnega_803 = vecpisoildin_803.Item(0)
                ElseIf opcion3_803.Checked = True Then
                    maxposi_803 = vecpisurcharge_803.Item(0)
                    maxnega_803 = vecpisurcharge_803.Item(0)
                Else
                End If

            End If

            For i = 1 To puntos1_803

                If opcion1_803.Checked = True Then

                    If vecpisoilest_803.Item(i - 1) > maxposi_803 Then
                        maxposi_803 = vecpisoilest_803.Item(i - 1)
                    Else

                    End If

                    If vecpisoilest_803.Item(i - 1) < maxnega_803 Then
                        maxnega_803 = vecpisoilest_803.Item(i - 1)
                    Else

                    End If
                ElseIf opcion2_803.Checked = True Then

                    If vecpisoildin_803.Item(i - 1) > maxposi_803 Then
                        maxposi_803 = vecpisoildin_803.Item(i - 1)
                    Else

                    End If

                    If vecpisoildin_803.Item(i - 1) < maxnega_803 Then
                        maxnega_803 = vecpisoildin_803.Item(i - 1)
                    Else

                    End If
                ElseIf opcion3_803.Checked = True Then

                    If vecpisurcharge_803.Item(i - 1) > maxposi_803 Then
                        maxposi_803 = vecpisurcharge_803.Item(i - 1)
                    Else

                    End If

                    If vecpisurcharge_803.Item(i - 1) < maxnega_803 Then
                        maxnega_803 = vecpisurcharge_803.Item(i - 1)
                    Else

                    End If
                Else
                End If

            Next

            ' 0's values for the minimum estimate:
            If maxposi_803 < 0.0 Then
                maxposi_803 = 0.0
            Else

            End If
            ' After clamping, the segment always reaches P = 0. Pressures from 0.5 to 3.2 give X
            ' values 3.2 and then 0, and all-negative pressures give 0 and then the minimum.
            If maxnega_803 > 0.0 Then
                maxnega_803 = 0.0
            Else

            End If

            'añadir valores x e y
            If gallalia_main.unidades = "MKS" Then
                ds3_803.X.Add(maxposi_803)
                ds3_803.X.Add(maxnega_803)
            Else
                If gallalia_main.unidades = "US" Then
                    ds3_803.X.Add(maxposi_803 / 4.88243)
                    ds3_803.X.Add(maxnega_803 / 4.88243)
                Else
                    If gallalia_main.unidades = "SI" Then
                        ds3_803.X.Add(maxposi_803 / 0.101972)
                        ds3_803.X.Add(maxnega_803 / 0.101972)
                    Else
                    End If
                End If
            End If

            ' Both points share the height −(ha − hw): ha = 6 m and hw = 2 m give −4 m, and US
            ' divides that by 0.3048. The line follows the current state of check1_803 but uses
            ' the ha_803 and hw_803 stored by the last calculation.
            If gallalia_main.unidades = "MKS" Then
                ds3_803.Y.Add(-1.0 * (ha_803 - hw_803))
                ds3_803.Y.Add(-1.0 * (ha_803 - hw_803))
            Else
                If gallalia_main.unidades = "US" Then
                    ds3_803.Y.Add(-1.0 * (ha_803 - hw_803) / 0.3048)
                    ds3_803.Y.Add(-1.0 * (ha_803 - hw_803) / 0.3048)
                Else
                    If gallalia_main.unidades = "SI" Then
                        ds3_803.Y.Add(-1.0 * (ha_803 - hw_803) / 1.0)
                        ds3_803.Y.Add(-1.0 * (ha_803 - hw_803) / 1.0)
                    Else
                    End If
                End If
            End If

        Else

        End If

        'fijar propiedades de los datos en los diferentes vectores
        'SERIE 1: puntos de presión
        ds1_803.SymbolStyle.Color = Color.SandyBrown
        ds1_803.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Box
        ds1_803.SymbolStyle.Size = 3
        ds1_803.LineStyle.Color = Color.SandyBrown
        ds1_803.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.Solid
        ds1_803.LineStyle.Thickness = 1

        'SERIE 2: valores presiones máximas
        ds2_803.SymbolStyle.Color = Color.Black
        ds2_803.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Cross
        ds2_803.SymbolStyle.Size = 10
        ds2_803.LineStyle.Color = Color.Black
        ds2_803.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.DashDot2
        ds2_803.LineStyle.Thickness = 1

        'SERIE 3: valores lineas freáticas (agua)
        ds3_803.SymbolStyle.Color = Color.Blue
        ds3_803.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.None
        ds3_803.SymbolStyle.Size = 3
        ds3_803.LineStyle.Color = Color.Blue
        ds3_803.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.Solid
        ds3_803.LineStyle.Thickness = 1

        If gallalia_main.unidades = "MKS" Then
            chart1_803.ChartArea.AxisX.Text = "P [T/m2]"
            chart1_803.ChartArea.AxisY.Text = "z [m]"
        Else
            If gallalia_main.unidades = "US" Then
                chart1_803.ChartArea.AxisX.Text = "P [k/ft2]"
                chart1_803.ChartArea.AxisY.Text = "z [ft]"
            Else
                If gallalia_main.unidades = "SI" Then
                    chart1_803.ChartArea.AxisX.Text = "P [kN/m2]"
                    chart1_803.ChartArea.AxisY.Text = "z [m]"
                Else
                End If
            End If
        End If

        'ETIQUETAR LOS PUNTOS:
        With chart1_803.ChartLabels

            ' One label is added per resultant, with the text 'n - R' numbered from 1. Each label
            ' is anchored in data coordinates at the same converted point that ds2 plots, so every
            ' label sits on its cross.
            For i = 0 To puntos2_803 - 1
                Dim labelN As C1.Win.C1Chart.Label = .LabelsCollection.AddNewLabel
                labelN.Text = i + 1 & " - R"
                labelN.AttachMethod = C1.Win.C1Chart.AttachMethodEnum.DataCoordinate
                labelN.AttachMethodData.GroupIndex = 0


                If gallalia_main.unidades = "MKS" Then
                    If opcion1_803.Checked = True Then
                        labelN.AttachMethodData.X = vecpmaxsoilest_803.Item(i)
                        labelN.AttachMethodData.Y = vechisoilest_803.Item(i)
                    ElseIf opcion2_803.Checked = True Then
                        labelN.AttachMethodData.X = vecpmaxsoildin_803.Item(i)
                        labelN.AttachMethodData.Y = vechisoildin_803.Item(i)
                    ElseIf opcion3_803.Checked = True Then
                        labelN.AttachMethodData.X = vecpmaxsurcharge_803.Item(i)
                        labelN.AttachMethodData.Y = vechisurcharge_803.Item(i)
                    Else
                    End If
                Else
                    If gallalia_main.unidades = "US" Then
                        If opcion1_803.Checked = True Then
                            labelN.AttachMethodData.X = vecpmaxsoilest_803.Item(i) / 4.88243
                            labelN.AttachMethodData.Y = vechisoilest_803.Item(i) / 0.3048
                        ElseIf opcion2_803.Checked = True Then
                            labelN.AttachMethodData.X = vecpmaxsoildin_803.Item(i) / 4.88243
                            labelN.AttachMethodData.Y = vechisoildin_803.Item(i) / 0.3048
                        ElseIf opcion3_803.Checked = True Then
                            labelN.AttachMethodData.X = vecpmaxsurcharge_803.Item(i) / 4.88243
                            labelN.AttachMethodData.Y = vechisurcharge_803.Item(i) / 0.3048
                        Else
                        End If
                    Else
                        If gallalia_main.unidades = "SI" Then
                            If opcion1_803.Checked = True Then
                                labelN.AttachMethodData.X = vecpmaxsoilest_803.Item(i) / 0.101972
                                labelN.AttachMethodData.Y = vechisoilest_803.Item(i) / 1.0
                            ElseIf opcion2_803.Checked = True Then
                                labelN.AttachMethodData.X = vecpmaxsoildin_803.Item(i) / 0.101972
                                labelN.AttachMethodData.Y = vechisoildin_803.Item(i) / 1.0
                            ElseIf opcion3_803.Checked = True Then
                                labelN.AttachMethodData.X = vecpmaxsurcharge_803.Item(i) / 0.101972
                                labelN.AttachMethodData.Y = vechisurcharge_803.Item(i) / 1.0
                            Else
                            End If
                        Else
                        End If
                    End If
                End If

                labelN.Offset = 1
                labelN.Connected = True
                labelN.Style.ForeColor = Color.Black
                labelN.Style.BackColor = Color.White
                labelN.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.NullBars
                labelN.Visible = True
                labelN.Compass = C1.Win.C1Chart.LabelCompassEnum.SouthWest
            Next
        End With

    End Sub


    ''' <summary>
    ''' Rebuilds the soil combo from Soil.dbf in the same way as the load handler. The reader is
    ''' opened before the list is cleared, so if the file cannot be opened the current items stay
    ''' and the error message is shown.
    ''' </summary>
    Private Sub Btnrefresh_803_Click(sender As System.Object, e As System.EventArgs) Handles btnrefresh_803.Click

        Dim archivoSoil As String = System.Windows.Forms.Application.StartupPath & "\Resources\Soil.dbf"
        Dim sr2 As System.IO.StreamReader
        On Error GoTo salir
        sr2 = New System.IO.StreamReader(archivoSoil)
        combosuelo_803.Items.Clear()

        'carga del combo tipo suelo
        Dim leer2 As String = sr2.ReadToEnd()
        sr2.Close()

        leer2 = Replace(leer2, vbCr, vbLf)
        leer2 = Replace(leer2, vbLf & vbLf, vbLf)

        Dim sp2 As String()
        sp2 = Split(leer2, vbLf)

        Dim ln2 As String()
        Dim a2 As Integer
        For a2 = 1 To UBound(sp2) + 1
            ln2 = Split(sp2.GetValue(a2 - 1), vbTab)

            If ln2.GetValue(0) = "" Then
                Continue For
            End If

            combosuelo_803.Items.Add(ln2.GetValue(0)) 'combo tipo suelos
        Next

Quit:   Exit Sub

salir:
        MessageBox.Show("Program error, please report!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        GoTo Quit

    End Sub

    ''' <summary>
    ''' Opens the soil database form. This handler does not reload the combo; Btnrefresh_803 does
    ''' that.
    ''' </summary>
    Private Sub Btnsoildb_803_Click(sender As System.Object, e As System.EventArgs) Handles btnsoildb_803.Click

        soildb.Show()

    End Sub

    ''' <summary>
    ''' Typing clears the red or GreenYellow mark left by validation. If results are shown, they are
    ''' downgraded to obsolete with the yellow icon. The status text is the only flag, so 'Not
    ''' available' and 'Obsolete' are left unchanged. Most input handlers below repeat this pattern.
    ''' </summary>
    Private Sub Txtha_803_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtha_803.TextChanged
        'quitar fondos de colores en los elementos del diálogo
        txtha_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' The water depth box is enabled only while water is included, and Btncalc_803_Click reads
    ''' txthw_803 only in that case. The chart also tests check1_803 when drawing, so unticking it
    ''' after a calculation hides the water line at the next redraw.
    ''' </summary>
    Private Sub Check1_803_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles check1_803.CheckedChanged
        If check1_803.Checked = True Then
            txthw_803.Enabled = True
        Else
            txthw_803.Enabled = False
        End If

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If


    End Sub

    ''' <summary>
    ''' Hw is checked for emptiness and sign at input time, and against Ha only after the soil
    ''' lookup.
    ''' </summary>
    Private Sub Txthw_803_TextChanged(sender As System.Object, e As System.EventArgs) Handles txthw_803.TextChanged
        'quitar fondos de colores en los elementos del diálogo
        txthw_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' This clears the mark left by the empty or negative checks on δ. The limit of 45 is reported
    ''' with a message instead of a colour.
    ''' </summary>
    Private Sub Txtdelta_803_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtdelta_803.TextChanged

        'quitar fondos de colores en los elementos del diálogo
        txtdelta_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' This clears the mark left by the empty or negative checks on θ. The same 45-degree message
    ''' check applies as for δ.
    ''' </summary>
    Private Sub Txtteta_803_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtteta_803.TextChanged
        'quitar fondos de colores en los elementos del diálogo
        txtteta_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' This clears the red mark set when the β text matched none of the five accepted fractions.
    ''' </summary>
    Private Sub Combobeta_803_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combobeta_803.SelectedIndexChanged
        'quitar fondos de colores en los elementos del diálogo
        combobeta_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' This covers picks from the list; the TextChanged handler below covers counts typed while
    ''' check2_803 is ticked.
    ''' </summary>
    Private Sub Combopuntos_803_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combopuntos_803.SelectedIndexChanged
        'quitar fondos de colores en los elementos del diálogo
        combopuntos_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' Typed counts are validated only when Btncalc_803_Click runs: they must not be empty and must
    ''' be at least 5.
    ''' </summary>
    Private Sub combopuntos_803_TextChanged(sender As Object, e As System.EventArgs) Handles combopuntos_803.TextChanged
        'quitar fondos de colores en los elementos del diálogo
        combopuntos_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' Switches between a typed count and the list from 5 to 20. Ticking empties the list and the
    ''' text, so a value must be typed. Unticking refills the sixteen entries in order and shows 5.
    ''' Btncalc_803_Click relies on that order when it maps index i to a count of i + 5.
    ''' </summary>
    Private Sub Check2_803_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles check2_803.CheckedChanged
        If check2_803.Checked = True Then
            combopuntos_803.Items.Clear()
            combopuntos_803.Text = ""
        Else
            combopuntos_803.Items.Add("5")
            combopuntos_803.Items.Add("6")
            combopuntos_803.Items.Add("7")
            combopuntos_803.Items.Add("8")
            combopuntos_803.Items.Add("9")
            combopuntos_803.Items.Add("10")
            combopuntos_803.Items.Add("11")
            combopuntos_803.Items.Add("12")
            combopuntos_803.Items.Add("13")
            combopuntos_803.Items.Add("14")
            combopuntos_803.Items.Add("15")
            combopuntos_803.Items.Add("16")
            combopuntos_803.Items.Add("17")
            combopuntos_803.Items.Add("18")
            combopuntos_803.Items.Add("19")
            combopuntos_803.Items.Add("20")
            combopuntos_803.Text = "5"
        End If

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' This clears the red mark from the 'Select' check or from a name that was not found in
    ''' Soil.dbf.
    ''' </summary>
    Private Sub Combosuelo_803_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combosuelo_803.SelectedIndexChanged
        'quitar fondos de colores en los elementos del diálogo
        combosuelo_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If


    End Sub

    ''' <summary>
    ''' This also fires when slider_803 writes the value, so moving the slider marks the results
    ''' obsolete.
    ''' </summary>
    Private Sub Txtdeltah_803_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtdeltah_803.TextChanged


        'quitar fondos de colores en los elementos del diálogo
        txtdeltah_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If


    End Sub

    ''' <summary>
    ''' Maps the eleven slider positions, 0 to 10, onto Δ/H from −1.0 to 1.0 in steps of 0.2, that
    ''' is (value − 5) / 5, so position 7 writes 0.4. Any other position leaves the text unchanged.
    ''' The box is read-only, so the slider is how the user sets Δ/H.
    ''' </summary>
    Private Sub Slider_803_Scroll(sender As System.Object, e As System.EventArgs) Handles slider_803.Scroll
        If slider_803.Value = 0 Then
            txtdeltah_803.Text = "-1.0"
        ElseIf slider_803.Value = 1 Then
            txtdeltah_803.Text = "-0.8"
        ElseIf slider_803.Value = 2 Then
            txtdeltah_803.Text = "-0.6"
        ElseIf slider_803.Value = 3 Then
            txtdeltah_803.Text = "-0.4"
        ElseIf slider_803.Value = 4 Then
            txtdeltah_803.Text = "-0.2"
        ElseIf slider_803.Value = 5 Then
            txtdeltah_803.Text = "0.0"
        ElseIf slider_803.Value = 6 Then
            txtdeltah_803.Text = "0.2"
        ElseIf slider_803.Value = 7 Then
            txtdeltah_803.Text = "0.4"
        ElseIf slider_803.Value = 8 Then
            txtdeltah_803.Text = "0.6"
        ElseIf slider_803.Value = 9 Then
            txtdeltah_803.Text = "0.8"
        ElseIf slider_803.Value = 10 Then
            txtdeltah_803.Text = "1.0"
        Else

        End If

    End Sub

    ''' <summary>
    ''' kh and kv are enabled together, because the calculation requires both whenever check3_803 is
    ''' ticked.
    ''' </summary>
    Private Sub Check3_803_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles check3_803.CheckedChanged
        If check3_803.Checked = True Then
            txtkh_803.Enabled = True
            txtkv_803.Enabled = True
        Else
            txtkh_803.Enabled = False
            txtkv_803.Enabled = False
        End If

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' kh must be present and non-negative when the seismic option is ticked.
    ''' </summary>
    Private Sub Txtkh_803_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtkh_803.TextChanged
        'quitar fondos de colores en los elementos del diálogo
        txtkh_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' kv must be present and non-negative when the seismic option is ticked.
    ''' </summary>
    Private Sub Txtkv_803_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtkv_803.TextChanged
        'quitar fondos de colores en los elementos del diálogo
        txtkv_803.BackColor = Color.White


        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If


    End Sub

    ''' <summary>
    ''' The surcharge is checked only for emptiness, never for sign or size.
    ''' </summary>
    Private Sub Txtp_803_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtp_803.TextChanged
        'quitar fondos de colores en los elementos del diálogo
        txtp_803.BackColor = Color.White


        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If


    End Sub

    ''' <summary>
    ''' x1 must be present and non-negative in every run, because the surcharge routine always
    ''' receives it.
    ''' </summary>
    Private Sub Txtx1_803_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtx1_803.TextChanged
        'quitar fondos de colores en los elementos del diálogo
        txtx1_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If


    End Sub

    ''' <summary>
    ''' Enables x2 and switches the sketch, showing carga_muro_2 when ticked and carga_muro_1
    ''' otherwise. cs_803 in the calculation follows the same checkbox.
    ''' </summary>
    Private Sub Check4_803_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles check4_803.CheckedChanged
        If check4_803.Checked = True Then
            txtx2_803.Enabled = True
            picbox3_803.Image = My.Resources.Resource1.carga_muro_2
        Else
            txtx2_803.Enabled = False
            picbox3_803.Image = My.Resources.Resource1.carga_muro_1
        End If

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' x2 is validated only while check4_803 is ticked.
    ''' </summary>
    Private Sub Txtx2_803_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtx2_803.TextChanged
        'quitar fondos de colores en los elementos del diálogo
        txtx2_803.BackColor = Color.White

        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else

        End If

    End Sub

    ''' <summary>
    ''' Shows the hovered pressure point in the footer. CoordToDataIndex gives the nearest series s,
    ''' point p and distance t, and the footer changes only when t is at most 6 and s is 0 (ds1).
    ''' The values shown come from ds1, which is already in display units. Otherwise the cursor and
    ''' the footer return to '(z, P)'.
    ''' </summary>
    Private Sub chart1_803_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles chart1_803.MouseMove

        Dim s, p, t As Integer
        Dim showtt As Boolean = False
        s = 0
        p = 0
        t = 0

        If chart1_803.ChartGroups(0).CoordToDataIndex(e.X, e.Y, C1.Win.C1Chart.CoordinateFocusEnum.XandYCoord, s, p, t) AndAlso t <= 6 AndAlso s = 0 Then
            Me.Cursor = System.Windows.Forms.Cursors.Cross
            'tooltip: cambiar el footer por esto con los puntos
            chart1_803.Footer.Text = String.Format("(z = {0}, P = {1})", Format(ds1_803.Y(p), "###,###,##0.00"), Format(ds1_803.X(p), "###,###,##0.00"))
            showtt = True
        Else
            Me.Cursor = System.Windows.Forms.Cursors.Default
            chart1_803.Footer.Text = "(z, P)"
            showtt = False
        End If

    End Sub

    ''' <summary>
    ''' Each of the three radio handlers redraws the chart from the stored lists. Switching buttons
    ''' fires CheckedChanged on both the old and the new button, so the chart is redrawn twice from
    ''' the same lists.
    ''' </summary>
    Private Sub Opcion1_803_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opcion1_803.CheckedChanged
        Graficar_emp_803()

    End Sub

    Private Sub Opcion2_803_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opcion2_803.CheckedChanged
        Graficar_emp_803()

    End Sub

    Private Sub Opcion3_803_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opcion3_803.CheckedChanged
        Graficar_emp_803()

    End Sub

    ''' <summary>
    ''' Exports the chart as a bitmap through the chart's SaveImage, given only the image format.
    ''' </summary>
    Private Sub Btncopy_803_Click(sender As System.Object, e As System.EventArgs) Handles btncopy_803.Click
        chart1_803.SaveImage(System.Drawing.Imaging.ImageFormat.Bmp)

    End Sub

    Private Sub RibbonButton2_Click(sender As System.Object, e As System.EventArgs) Handles RibbonButton2.Click

    End Sub

    ''' <summary>
    ''' Copies the whole report, calculation note included, by selecting all text in txtres_803 and
    ''' copying that selection to the clipboard.
    ''' </summary>
    Private Sub RibbonButton3_Click(sender As System.Object, e As System.EventArgs) Handles RibbonButton3.Click
        txtres_803.DeselectAll()
        txtres_803.Select(0, txtres_803.TextLength)
        txtres_803.Copy()
    End Sub
End Class
