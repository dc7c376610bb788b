''' <summary>
''' Computes and displays the geometric properties of a chosen cross-section. A section button
''' stores a section code in secc_801 and enables only the inputs that code needs. The calculate
''' handler then works in a fixed order: it reads those inputs and converts them to internal units
''' (widths and heights in centimetres, thicknesses in millimetres), checks their ratios, calls the
''' matching subrutinas_800 routine, writes the results and an echo of the inputs into the rich text
''' box, and builds outline point lists that it draws in the chart. The ribbon label text also
''' serves as the results state, so editing an input or switching section turns an Available result
''' into an Obsolete one.
''' </summary>
Public Class propiedadesD_801
    ''' <summary>
    ''' Section code read by every branch of Btncalc_801_Click. Load starts it at 1, and the section
    ''' buttons set it to 1 through 9 or 101. The same code decides which inputs are read, which
    ''' dimension checks run, which routine is called, which inputs are echoed and which outline is
    ''' drawn.
    ''' </summary>
    Public secc_801 As Integer
    ''' <summary>
    ''' Chart series for the outer outline. Load and each calculation clear the chart's series list
    ''' and create both series again, so this reference only stays valid until the next run replaces
    ''' it.
    ''' </summary>
    Public ds1_801 As C1.Win.C1Chart.ChartDataSeries
    ''' <summary>
    ''' Chart series for the inner outline. It only receives data for sections that have a hollow
    ''' interior.
    ''' </summary>
    Public ds2_801 As C1.Win.C1Chart.ChartDataSeries
    ''' <summary>
    ''' Outer outline x coordinates in centimetres. They are paired with veccy_801 by index: the
    ''' drawing loop and the bounds loop read both lists at the same position, so every section
    ''' branch must add the same number of points to each.
    ''' </summary>
    Public veccx_801 As New ArrayList
    Public veccy_801 As New ArrayList
    ''' <summary>
    ''' Inner outline coordinates, also in centimetres and paired by index. Sections 2, 4, 8 and 9
    ''' leave these lists empty.
    ''' </summary>
    Public veccx2_801 As New ArrayList
    Public veccy2_801 As New ArrayList

    ''' <summary>
    ''' Advances the progress bar by 10 on each tick until the bar equals its Maximum.
    ''' Btncalc_801_Click sets the bar to 0 and enables the timer. Nothing here disables the timer
    ''' once the bar is full; later ticks simply do nothing.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Not barra_801.Value = barra_801.Maximum Then
            barra_801.Value = barra_801.Value + 10
        Else
        End If
    End Sub

    ''' <summary>
    ''' Prepares the form in the section-1 state. The inputs disabled here are the ones section 1
    ''' does not read, matching what Btnsecc1_801_Click enables. Load also puts a placeholder in the
    ''' results box, creates the two empty chart series and relabels the inputs for the chosen unit
    ''' system.
    ''' </summary>
    Private Sub PropiedadesD_801_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' gallalia_main.tema is used as an index into the installed theme list. It must stay within
        ' that list's bounds.
        Dim temas() As String = C1.Win.C1Themes.C1ThemeController.GetThemes()
        Dim current_theme As String = temas(gallalia_main.tema)
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(Me.tabdatos_801, C1.Win.C1Themes.C1ThemeController.GetThemeByName(current_theme, False))
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(Me.C1StatusBar1, C1.Win.C1Themes.C1ThemeController.GetThemeByName(current_theme, False))

        ' The box is read-only, so the note only changes through code. The placeholder line stays
        ' until Btncalc_801_Click clears the text.
        txtres_801.ReadOnly = True
        txtres_801.AppendText("Results not available")
        txtres_801.AppendText(ControlChars.NewLine)

        secc_801 = 1 'Por defecto
        ' The section 10 and 11 buttons and the save button are disabled here, and their click
        ' handlers have empty bodies.
        btnsecc10_801.Enabled = False
        btnsecc11_801.Enabled = False
        txtb2_801.Enabled = False
        txtb3_801.Enabled = False
        txttf1_801.Enabled = False
        txttf2_801.Enabled = False
        txtdelta_801.Enabled = False
        txtte_801.Enabled = False
        btnsave_801.Enabled = False

        chart1_801.Footer.Visible = False
        chart1_801.ChartGroups(0).ChartData.SeriesList.Clear()
        ' AddNewSeries returns the series it creates. Keeping the references lets the calculate
        ' handler write point data without searching the list. The first series added is always
        ' the outer outline and the second the inner one.
        ds1_801 = chart1_801.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        ds2_801 = chart1_801.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        chart1_801.ChartArea.AxisX.Text = ""
        chart1_801.ChartArea.AxisY.Text = ""
        RibbonButton2.Enabled = False 'No se puede anadir el grafico

        ' Only US and SI relabel the inputs; under MKS the labels keep their designer text. Widths
        ' b1, b2, b3 and h share one length unit, while tf1, tf2, tw and te share another. This is
        ' because the calculate handler converts the two groups with different factors: 2.54
        ' against 25.4 for US, and 0.1 against 1 for SI. Any other unidades value leaves both the
        ' labels and RibbonLabel2 untouched.
        If gallalia_main.unidades = "MKS" Then
            RibbonLabel2.Text = "MKS"
        ElseIf gallalia_main.unidades = "US" Then
            RibbonLabel2.Text = "US"
            Label1.Text = "b1 [in]"
            Label2.Text = "b2 [in]"
            Label3.Text = "b3 [in]"
            Label4.Text = "h [in]"
            Label5.Text = "tf1 [in]"
            Label6.Text = "tf2 [in]"
            Label7.Text = "tw [in]"
            Label9.Text = "te [in]"
        ElseIf gallalia_main.unidades = "SI" Then
            RibbonLabel2.Text = "SI"
            Label1.Text = "b1 [mm]"
            Label2.Text = "b2 [mm]"
            Label3.Text = "b3 [mm]"
            Label4.Text = "h [mm]"
            Label5.Text = "tf1 [mm]"
            Label6.Text = "tf2 [mm]"
            Label7.Text = "tw [mm]"
            Label9.Text = "te [mm]"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Runs the whole calculation. The output, the chart and the results state are all reset before
    ''' the first input is read. As a result, any early Exit Sub leaves an empty chart and 'Not
    ''' available' instead of a stale result. The later stages assume the earlier ones passed: the
    ''' checks need converted numbers, and the drawing needs the section's inputs.
    ''' </summary>
    Private Sub Btncalc_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncalc_801.Click
        Dim b1 As Double, b2 As Double, b3 As Double, h As Double, tf1 As Double, tf2 As Double, tw As Double
        Dim delta As Double, te As Double, Ax As Double, Ay As Double, Az As Double, J As Double
        Dim Iy As Double, Iz As Double, ry As Double, rz As Double, Yct As Double, Ycb As Double
        Dim Zct As Double, Zcb As Double, Sy_u As Double, Sy_l As Double, Sz As Double, Wxy As Double
        Dim Wxz As Double, Zy As Double, Zz As Double, Cw As Double

        ' The text is cleared before SelectionFont is set, so the bold header starts at the caret
        ' at the end of the empty box. Switching back to Regular before the newlines keeps
        ' everything that follows in plain text.
        txtres_801.Text = ""
        txtres_801.SelectionFont = New Font(txtres_801.Font, FontStyle.Bold)
        txtres_801.AppendText("<<<Results>>>")
        txtres_801.SelectionFont = New Font(txtres_801.Font, FontStyle.Regular)
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText(ControlChars.NewLine)

        ' The series are created again on every run, so points from a previous section never mix
        ' with the new outline. ds1_801 and ds2_801 must be reassigned because Clear removes the
        ' old series from the chart.
        chart1_801.ChartGroups(0).ChartData.SeriesList.Clear()
        ds1_801 = chart1_801.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        ds2_801 = chart1_801.ChartGroups(0).ChartData.SeriesList.AddNewSeries
        chart1_801.ChartArea.AxisX.Text = ""
        chart1_801.ChartArea.AxisY.Text = ""

        ' The axes are fixed at 0 to 1 here and widened to the outline's extent only at the end.
        ' If the run stops early, the chart keeps this unit range.
        chart1_801.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Area
        chart1_801.ChartArea.AxisX.AutoMax = False
        chart1_801.ChartArea.AxisX.AutoMin = False
        chart1_801.ChartArea.AxisY.AutoMax = False
        chart1_801.ChartArea.AxisY.AutoMin = False
        chart1_801.ChartArea.AxisX.Max = 1
        chart1_801.ChartArea.AxisX.Min = 0
        chart1_801.ChartArea.AxisY.Max = 1
        chart1_801.ChartArea.AxisY.Min = 0

        ' The point lists are cleared before each run. The index-based reads in the section 3, 7,
        ' 9 and 101 branches rely on every list starting empty.
        veccx_801.Clear()
        veccy_801.Clear()
        veccx2_801.Clear()
        veccy2_801.Clear()

        ' The results state is set to not available before any input is read, so a run that fails
        ' never shows an earlier result as current.
        RibbonButton1.SmallImage = My.Resources.Resource1.results_white
        RibbonLabel1.Text = "Results: Not available"
        ' From here until the next On Error, any runtime error jumps to errorhandler and shows
        ' 'Data entry error!'. One example is CDbl failing on text that is not a number. Empty
        ' fields are caught before CDbl and handled separately without a message.
        On Error GoTo errorhandler

        '****************************************************************************Entrada de datos
        '*****************b1
        If txtb1_801.Text = "" Then
            ' An empty field is marked red and the first tab is shown. A negative value is marked
            ' yellow-green instead. Both stop the run without a message box, so the colour is the
            ' only signal. The field's TextChanged handler resets the colour to white.
            txtb1_801.BackColor = Color.Red
            tabdatos_801.SelectedIndex = 0
            Exit Sub
        Else
            ' b1 is converted to centimetres. US multiplies inches by 2.54, and SI multiplies
            ' millimetres by 0.1, so 250 mm becomes 25. MKS takes the value as entered. With any
            ' other unidades value, b1 stays 0.
            If gallalia_main.unidades = "MKS" Then
                b1 = CDbl(txtb1_801.Text)
            ElseIf gallalia_main.unidades = "US" Then
                b1 = CDbl(txtb1_801.Text) * 2.54
            ElseIf gallalia_main.unidades = "SI" Then
                b1 = CDbl(txtb1_801.Text) * 0.1
            Else
            End If
            ' The negative check runs on the converted value. Zero passes here and is left to the
            ' ratio checks further down.
            If b1 < 0 Then
                txtb1_801.BackColor = Color.GreenYellow
                tabdatos_801.SelectedIndex = 0
                Exit Sub
            End If
        End If

        '*****************b2
        If secc_801 = 6 Or secc_801 = 7 Or secc_801 = 9 Or secc_801 = 101 Then
            If txtb2_801.Text = "" Then
                txtb2_801.BackColor = Color.Red
                tabdatos_801.SelectedIndex = 0
                Exit Sub
            Else
                If gallalia_main.unidades = "MKS" Then
                    b2 = CDbl(txtb2_801.Text)
                ElseIf gallalia_main.unidades = "US" Then
                    b2 = CDbl(txtb2_801.Text) * 2.54
                ElseIf gallalia_main.unidades = "SI" Then
                    b2 = CDbl(txtb2_801.Text) * 0.1
                Else
                End If
                If b2 < 0 Then
                    txtb2_801.BackColor = Color.GreenYellow
                    tabdatos_801.SelectedIndex = 0
                    Exit Sub
                End If
            End If
        Else
        End If

        '*****************b3
        If secc_801 = 7 Or secc_801 = 101 Then
            If txtb3_801.Text = "" Then
                txtb3_801.BackColor = Color.Red
                tabdatos_801.SelectedIndex = 0
                Exit Sub
            Else
                If gallalia_main.unidades = "MKS" Then
                    b3 = CDbl(txtb3_801.Text)
                ElseIf gallalia_main.unidades = "US" Then
                    b3 = CDbl(txtb3_801.Text) * 2.54
                ElseIf gallalia_main.unidades = "SI" Then
                    b3 = CDbl(txtb3_801.Text) * 0.1
                Else
                End If
                If b3 < 0 Then
                    txtb3_801.BackColor = Color.GreenYellow
                    tabdatos_801.SelectedIndex = 0
                    Exit Sub
                End If
            End If
        Else
        End If

        '*****************h
        If secc_801 = 3 Or secc_801 = 4 Then
        Else
            ' h is skipped for sections 3 and 4, whose outlines are circles drawn from b1 alone.
            ' Those sections pass h = 0 to their routine.
            If txth_801.Text = "" Then
                txth_801.BackColor = Color.Red
                tabdatos_801.SelectedIndex = 0
                Exit Sub
            Else
                If gallalia_main.unidades = "MKS" Then
                    h = CDbl(txth_801.Text)
                ElseIf gallalia_main.unidades = "US" Then
                    h = CDbl(txth_801.Text) * 2.54
                ElseIf gallalia_main.unidades = "SI" Then
                    h = CDbl(txth_801.Text) * 0.1
                Else
                End If
                If h < 0 Then
                    txth_801.BackColor = Color.GreenYellow
                    tabdatos_801.SelectedIndex = 0
                    Exit Sub
                End If
            End If
        End If

        '*****************tf1
        If secc_801 = 1 Or secc_801 = 2 Or secc_801 = 3 Or secc_801 = 4 Then
        Else
            ' tf1 is read for every section from 5 upward, including 101. Sections 1 to 4 skip it
            ' and pass 0.
            If txttf1_801.Text = "" Then
                txttf1_801.BackColor = Color.Red
                tabdatos_801.SelectedIndex = 0
                Exit Sub
            Else
                ' Thicknesses use a different scale from widths. US multiplies by 25.4 and SI by
                ' 1, so tf1 ends up in millimetres while b1 and h are in centimetres. Every later
                ' use divides tf1, tf2, tw and te by 10 to bring them into centimetres. For
                ' example, 12 mm becomes 1.2 next to a 30 cm height.
                If gallalia_main.unidades = "MKS" Then
                    tf1 = CDbl(txttf1_801.Text)
                ElseIf gallalia_main.unidades = "US" Then
                    tf1 = CDbl(txttf1_801.Text) * 25.4
                ElseIf gallalia_main.unidades = "SI" Then
                    tf1 = CDbl(txttf1_801.Text) * 1
                Else
                End If
                If tf1 < 0 Then
                    txttf1_801.BackColor = Color.GreenYellow
                    tabdatos_801.SelectedIndex = 0
                    Exit Sub
                End If
            End If
        End If

        '*****************tf2
        If secc_801 = 7 Or secc_801 = 9 Or secc_801 = 101 Then
            ' tf2 is read only for sections 7, 9 and 101, where it is the thickness of the bottom
            ' flange in the drawing.
            If txttf2_801.Text = "" Then
                txttf2_801.BackColor = Color.Red
                tabdatos_801.SelectedIndex = 0
                Exit Sub
            Else
                If gallalia_main.unidades = "MKS" Then
                    tf2 = CDbl(txttf2_801.Text)
                ElseIf gallalia_main.unidades = "US" Then
                    tf2 = CDbl(txttf2_801.Text) * 25.4
                ElseIf gallalia_main.unidades = "SI" Then
                    tf2 = CDbl(txttf2_801.Text) * 1
                Else
                End If
                If tf2 < 0 Then
                    txttf2_801.BackColor = Color.GreenYellow
                    tabdatos_801.SelectedIndex = 0
                    Exit Sub
                End If
            End If
        Else
        End If

        '*****************tw
        If secc_801 = 2 Or secc_801 = 4 Then
        Else
            ' tw is skipped for sections 2 and 4, whose outlines have no wall. Every other section
            ' reads it, including the circle of section 3.
            If txttw_801.Text = "" Then
                txttw_801.BackColor = Color.Red
                tabdatos_801.SelectedIndex = 0
                Exit Sub
            Else
                If gallalia_main.unidades = "MKS" Then
                    tw = CDbl(txttw_801.Text)
                ElseIf gallalia_main.unidades = "US" Then
                    tw = CDbl(txttw_801.Text) * 25.4
                ElseIf gallalia_main.unidades = "SI" Then
                    tw = CDbl(txttw_801.Text) * 1
                Else
                End If
                If tw < 0 Then
                    txttw_801.BackColor = Color.GreenYellow
                    tabdatos_801.SelectedIndex = 0
                    Exit Sub
                End If
            End If
        End If

        ' delta and te are read only for section 101.
        If secc_801 = 101 Then
            If txtdelta_801.Text = "" Then
                txtdelta_801.BackColor = Color.Red
                tabdatos_801.SelectedIndex = 0
                Exit Sub
            Else
                ' delta has no unit conversion because it is an angle in degrees; the drawing
                ' converts it to radians with PI / 180.
                delta = CDbl(txtdelta_801.Text)
                If delta < 0 Then
                    txtdelta_801.BackColor = Color.GreenYellow
                    tabdatos_801.SelectedIndex = 0
                    Exit Sub
                End If
            End If

            If txtte_801.Text = "" Then
                txtte_801.BackColor = Color.Red
                tabdatos_801.SelectedIndex = 0
                Exit Sub
            Else
                ' te uses the thickness factors, so it is held in millimetres like tf1, tf2 and
                ' tw.
                If gallalia_main.unidades = "MKS" Then
                    te = CDbl(txtte_801.Text)
                ElseIf gallalia_main.unidades = "US" Then
                    te = CDbl(txtte_801.Text) * 25.4
                ElseIf gallalia_main.unidades = "SI" Then
                    te = CDbl(txtte_801.Text) * 1
                Else
                End If
                If te < 0 Then
                    txtte_801.BackColor = Color.GreenYellow
                    tabdatos_801.SelectedIndex = 0
                    Exit Sub
                End If
            End If
        Else
        End If

        '****************************************************************************Fin modulo entrada de datos

        Dim i As Integer
        ' Past this point every input is a number, so a runtime error is no longer an input
        ' problem. It jumps to datawrong and shows a program error message instead.
        On Error GoTo datawrong
        '***************************************************************************Comprobacion de espesores nulos 
        Timer1.Enabled = True
        ' The bar restarts at 0, and the timer advances it on its own schedule. Its progress does
        ' not follow the calculation, and an exit on a dimension error leaves the timer running.
        barra_801.Value = 0

        ' Each check compares wall thickness in centimetres (value / 10) against the space it must
        ' fit into. A failure marks the field, shows 'Dimensions error!' and stops. For section 1,
        ' two walls must fit inside the smaller of b1 and h. With b1 = 20, h = 30 and tw = 100 (10
        ' cm), 2 * 10 = 20 is not less than 20, so the run stops.
        If secc_801 = 1 Then
            If b1 < h Then
                If tw / 10 * 2 >= b1 Then
                    txttw_801.BackColor = Color.GreenYellow
                    MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Else
                If tw / 10 * 2 >= h Then
                    txttw_801.BackColor = Color.GreenYellow
                    MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
        ElseIf secc_801 = 3 Then
            ' Section 3 checks two walls across the diameter b1. With b1 = 20, any tw of 100 or
            ' more is rejected.
            If tw / 10 * 2 >= b1 Then
                txttw_801.BackColor = Color.GreenYellow
                MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf secc_801 = 5 Then
            ' Section 5 checks two side walls against b1, and two tf1 walls against h.
            If tw / 10 * 2 >= b1 Then
                txttw_801.BackColor = Color.GreenYellow
                MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If tf1 / 10 * 2 >= h Then
                txttf1_801.BackColor = Color.GreenYellow
                MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf secc_801 = 6 Then
            ' Section 6 checks that b1 plus two webs stays below b2. b2 is the flange width used
            ' in the drawing. With b2 = 20, b1 = 10 and tw = 50 (5 cm), the sum is exactly 20 and
            ' is rejected.
            If b1 + tw / 10 * 2 >= b2 Then
                txttw_801.BackColor = Color.GreenYellow
                MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If tf1 / 10 * 2 >= h Then
                txttf1_801.BackColor = Color.GreenYellow
                MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf secc_801 = 7 Then
            ' Section 7 checks b2 plus two walls against the smaller of b1 and b3, because both
            ' flanges must be wider than the box between the webs. The two flange thicknesses
            ' together are then checked against h.
            If b1 < b3 Then
                If b2 + tw / 10 * 2 >= b1 Then
                    txttw_801.BackColor = Color.GreenYellow
                    MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Else
                If b2 + tw / 10 * 2 >= b3 Then
                    txttw_801.BackColor = Color.GreenYellow
                    MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            If tf1 / 10 + tf2 / 10 >= h Then
                txttf1_801.BackColor = Color.GreenYellow
                txttf2_801.BackColor = Color.GreenYellow
                MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf secc_801 = 8 Then
            ' Section 8 has a single web, so only one tw is checked against b1, and two tf1
            ' flanges against h.
            If tw / 10 >= b1 Then
                txttw_801.BackColor = Color.GreenYellow
                MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If tf1 / 10 * 2 >= h Then
                txttf1_801.BackColor = Color.GreenYellow
                MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf secc_801 = 9 Then
            ' Section 9 checks its single web against the smaller of b1 and b2, and both flange
            ' thicknesses together against h.
            If b1 < b2 Then
                If tw / 10 >= b1 Then
                    txttw_801.BackColor = Color.GreenYellow
                    MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Else
                If tw / 10 >= b2 Then
                    txttw_801.BackColor = Color.GreenYellow
                    MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            If tf1 / 10 + tf2 / 10 >= h Then
                txttf1_801.BackColor = Color.GreenYellow
                txttf2_801.BackColor = Color.GreenYellow
                MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf secc_801 = 101 Then
            ' Section 101 checks b2 plus two walls against b3 only. Unlike the other sections, it
            ' also brings the first tab forward before the message.
            If b2 + tw / 10 * 2 >= b3 Then
                txttw_801.BackColor = Color.GreenYellow
                tabdatos_801.SelectedIndex = 0
                MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If tf1 / 10 + tf2 / 10 >= h Then
                txttf1_801.BackColor = Color.GreenYellow
                txttf2_801.BackColor = Color.GreenYellow
                tabdatos_801.SelectedIndex = 0
                MessageBox.Show("Dimensions error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Else
        End If

        '****************************************************************************Calculo seccion
        If secc_801 = 1 Then
            ' Every routine receives the seven dimensions in the units converted above: lengths in
            ' centimetres and thicknesses in millimetres. It is followed by the twenty result
            ' variables that the printing below reads after the call. Dimensions a section does
            ' not read arrive as 0.
            Call subrutinas_800.Prop_secc_1(b1, b2, b3, h, tf1, tf2, tw, Ax, Ay, Az, J, Iy, Iz, ry, rz, Yct, Ycb, Zct, Zcb, Sy_u, Sy_l, Sz, Wxy, Wxz, Zy, Zz, Cw)
        ElseIf secc_801 = 2 Then
            Call subrutinas_800.Prop_secc_2(b1, b2, b3, h, tf1, tf2, tw, Ax, Ay, Az, J, Iy, Iz, ry, rz, Yct, Ycb, Zct, Zcb, Sy_u, Sy_l, Sz, Wxy, Wxz, Zy, Zz, Cw)
        ElseIf secc_801 = 3 Then
            Call subrutinas_800.Prop_secc_3(b1, b2, b3, h, tf1, tf2, tw, Ax, Ay, Az, J, Iy, Iz, ry, rz, Yct, Ycb, Zct, Zcb, Sy_u, Sy_l, Sz, Wxy, Wxz, Zy, Zz, Cw)
        ElseIf secc_801 = 4 Then
            Call subrutinas_800.Prop_secc_4(b1, b2, b3, h, tf1, tf2, tw, Ax, Ay, Az, J, Iy, Iz, ry, rz, Yct, Ycb, Zct, Zcb, Sy_u, Sy_l, Sz, Wxy, Wxz, Zy, Zz, Cw)
        ElseIf secc_801 = 5 Then
            Call subrutinas_800.Prop_secc_5(b1, b2, b3, h, tf1, tf2, tw, Ax, Ay, Az, J, Iy, Iz, ry, rz, Yct, Ycb, Zct, Zcb, Sy_u, Sy_l, Sz, Wxy, Wxz, Zy, Zz, Cw)
        ElseIf secc_801 = 6 Then
            Call subrutinas_800.Prop_secc_6(b1, b2, b3, h, tf1, tf2, tw, Ax, Ay, Az, J, Iy, Iz, ry, rz, Yct, Ycb, Zct, Zcb, Sy_u, Sy_l, Sz, Wxy, Wxz, Zy, Zz, Cw)
        ElseIf secc_801 = 7 Then
            Call subrutinas_800.Prop_secc_7(b1, b2, b3, h, tf1, tf2, tw, Ax, Ay, Az, J, Iy, Iz, ry, rz, Yct, Ycb, Zct, Zcb, Sy_u, Sy_l, Sz, Wxy, Wxz, Zy, Zz, Cw)
        ElseIf secc_801 = 8 Then
            Call subrutinas_800.Prop_secc_8(b1, b2, b3, h, tf1, tf2, tw, Ax, Ay, Az, J, Iy, Iz, ry, rz, Yct, Ycb, Zct, Zcb, Sy_u, Sy_l, Sz, Wxy, Wxz, Zy, Zz, Cw)
        ElseIf secc_801 = 9 Then
            Call subrutinas_800.Prop_secc_9(b1, b2, b3, h, tf1, tf2, tw, Ax, Ay, Az, J, Iy, Iz, ry, rz, Yct, Ycb, Zct, Zcb, Sy_u, Sy_l, Sz, Wxy, Wxz, Zy, Zz, Cw)
        ElseIf secc_801 = 101 Then
            ' Only section 101 passes delta and te. Its routine has no Zy, Zz or Cw arguments, so
            ' they stay 0 for this section.
            Call subrutinas_800.Prop_secc_101(b1, b2, b3, h, tf1, tf2, tw, delta, te, Ax, Ay, Az, J, Iy, Iz, ry, rz, Yct, Ycb, Zct, Zcb, Sy_u, Sy_l, Sz, Wxy, Wxz)
        Else
        End If

        '****************************************************************************Generacion resultados
        txtres_801.AppendText("Cross-section area")
        txtres_801.AppendText(ControlChars.NewLine)
        ' Results are in the centimetre system and are converted only for display. US divides
        ' areas by 6.4516 cm² per in², and SI divides by 0.01 cm² per mm². So Ax = 64.516 prints
        ' as 10.00 in² or 6,451.60 mm². The format pattern gives two decimals, digit grouping and
        ' at least one integer digit.
        If gallalia_main.unidades = "MKS" Then
            txtres_801.AppendText("Ax [cm2] = " + Format(Ax, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "US" Then
            txtres_801.AppendText("Ax [in2] = " + Format(Ax / 6.4516, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_801.AppendText("Ax [mm2] = " + Format(Ax / 0.01, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        Else
        End If

        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Shear area (y axis, z axis)")
        txtres_801.AppendText(ControlChars.NewLine)
        If gallalia_main.unidades = "MKS" Then
            ' Both shear areas use the same area factors as Ax.
            txtres_801.AppendText("Ay [cm2] = " + Format(Ay, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Az [cm2] = " + Format(Az, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "US" Then
            txtres_801.AppendText("Ay [in2] = " + Format(Ay / 6.4516, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Az [in2] = " + Format(Az / 6.4516, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_801.AppendText("Ay [mm2] = " + Format(Ay / 0.01, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Az [mm2] = " + Format(Az / 0.01, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        Else
        End If

        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Torsional constant")
        txtres_801.AppendText(ControlChars.NewLine)
        If gallalia_main.unidades = "MKS" Then
            txtres_801.AppendText("J [cm4] = " + Format(J, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "US" Then
            ' Fourth-power quantities use 41.6231 cm⁴ per in⁴ and 0.0001 cm⁴ per mm⁴. J, Iy and Iz
            ' all go through these factors.
            txtres_801.AppendText("J [in4] = " + Format(J / 41.6231, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_801.AppendText("J [mm4] = " + Format(J / 0.0001, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        Else
        End If

        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Moment of inertia about (y axis, z axis)")
        txtres_801.AppendText(ControlChars.NewLine)
        If gallalia_main.unidades = "MKS" Then
            txtres_801.AppendText("Iy [cm4] = " + Format(Iy, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Iz [cm4] = " + Format(Iz, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "US" Then
            txtres_801.AppendText("Iy [in4] = " + Format(Iy / 41.6231, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Iz [in4] = " + Format(Iz / 41.6231, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_801.AppendText("Iy [mm4] = " + Format(Iy / 0.0001, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Iz [mm4] = " + Format(Iz / 0.0001, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        Else
        End If

        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Radius of gyration about (y axis, z axis)")
        txtres_801.AppendText(ControlChars.NewLine)
        If gallalia_main.unidades = "MKS" Then
            txtres_801.AppendText("ry [cm] = " + Format(ry, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("rz [cm] = " + Format(rz, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "US" Then
            ' Lengths are divided by 2.54 or 0.1, the inverse of the factors applied to b1 and h
            ' on input. So ry = 5.08 prints as 2.00 in or 50.80 mm.
            txtres_801.AppendText("ry [in] = " + Format(ry / 2.54, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("rz [in] = " + Format(rz / 2.54, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_801.AppendText("ry [mm] = " + Format(ry / 0.1, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("rz [mm] = " + Format(rz / 0.1, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        Else
        End If

        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Distance of the most remote fibers from neutral axis measured with respect to the local y axis (upper fiber, lower fiber)")
        txtres_801.AppendText(ControlChars.NewLine)
        If gallalia_main.unidades = "MKS" Then
            txtres_801.AppendText("Yct [cm] = " + Format(Yct, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Ycb [cm] = " + Format(Ycb, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "US" Then
            ' The fiber distances are lengths and share the radius of gyration factors.
            txtres_801.AppendText("Yct [in] = " + Format(Yct / 2.54, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Ycb [in] = " + Format(Ycb / 2.54, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_801.AppendText("Yct [mm] = " + Format(Yct / 0.1, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Ycb [mm] = " + Format(Ycb / 0.1, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        Else
        End If

        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Distance of the most remote fibers from neutral axis measured with respect to the local z axis (upper right/left fibers, lower right/left fibers)")
        txtres_801.AppendText(ControlChars.NewLine)
        If gallalia_main.unidades = "MKS" Then
            txtres_801.AppendText("Zct [cm] = " + Format(Zct, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Zcb [cm] = " + Format(Zcb, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "US" Then
            txtres_801.AppendText("Zct [in] = " + Format(Zct / 2.54, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Zcb [in] = " + Format(Zcb / 2.54, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_801.AppendText("Zct [mm] = " + Format(Zct / 0.1, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Zcb [mm] = " + Format(Zcb / 0.1, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        Else
        End If

        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Elastic section modulus about the y axis (upper fiber, lower fiber)")
        txtres_801.AppendText(ControlChars.NewLine)
        If gallalia_main.unidades = "MKS" Then
            txtres_801.AppendText("Sy,u [cm3] = " + Format(Sy_u, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Sy,l [cm3] = " + Format(Sy_l, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "US" Then
            ' Third-power quantities use 16.3871 cm³ per in³ and 0.001 cm³ per mm³. All section
            ' moduli, torsion moduli and plastic moduli go through these factors.
            txtres_801.AppendText("Sy,u [in3] = " + Format(Sy_u / 16.3871, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Sy,l [in3] = " + Format(Sy_l / 16.3871, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_801.AppendText("Sy,u [mm3] = " + Format(Sy_u / 0.001, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Sy,l [mm3] = " + Format(Sy_l / 0.001, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        Else
        End If

        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Elastic section modulus about the z axis")
        txtres_801.AppendText(ControlChars.NewLine)
        If gallalia_main.unidades = "MKS" Then
            txtres_801.AppendText("Sz [cm3] = " + Format(Sz, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "US" Then
            txtres_801.AppendText("Sz [in3] = " + Format(Sz / 16.3871, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_801.AppendText("Sz [mm3] = " + Format(Sz / 0.001, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        Else
        End If

        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Section modulus for torsion (y axis, z axis)")
        txtres_801.AppendText(ControlChars.NewLine)
        If gallalia_main.unidades = "MKS" Then
            txtres_801.AppendText("Wx,y [cm3] = " + Format(Wxy, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Wx,z [cm3] = " + Format(Wxz, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "US" Then
            txtres_801.AppendText("Wx,y [in3] = " + Format(Wxy / 16.3871, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Wx,z [in3] = " + Format(Wxz / 16.3871, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_801.AppendText("Wx,y [mm3] = " + Format(Wxy / 0.001, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Wx,z [mm3] = " + Format(Wxz / 0.001, "###,###,##0.00"))
            txtres_801.AppendText(ControlChars.NewLine)
        Else
        End If

        '****************************************************************************Zy y Zz Linear cross-sections 
        If secc_801 = 101 Then
        Else
            ' This block is skipped for section 101, so the zeros left in Zy, Zz and Cw never
            ' reach the note.
            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Plastic section modulus about (y axis, z axis)")
            txtres_801.AppendText(ControlChars.NewLine)
            If gallalia_main.unidades = "MKS" Then
                txtres_801.AppendText("Zy [cm3] = " + Format(Zy, "###,###,##0.00"))
                txtres_801.AppendText(ControlChars.NewLine)
                txtres_801.AppendText("Zz [cm3] = " + Format(Zz, "###,###,##0.00"))
                txtres_801.AppendText(ControlChars.NewLine)
            ElseIf gallalia_main.unidades = "US" Then
                txtres_801.AppendText("Zy [in3] = " + Format(Zy / 16.3871, "###,###,##0.00"))
                txtres_801.AppendText(ControlChars.NewLine)
                txtres_801.AppendText("Zz [in3] = " + Format(Zz / 16.3871, "###,###,##0.00"))
                txtres_801.AppendText(ControlChars.NewLine)
            ElseIf gallalia_main.unidades = "SI" Then
                txtres_801.AppendText("Zy [mm3] = " + Format(Zy / 0.001, "###,###,##0.00"))
                txtres_801.AppendText(ControlChars.NewLine)
                txtres_801.AppendText("Zz [mm3] = " + Format(Zz / 0.001, "###,###,##0.00"))
                txtres_801.AppendText(ControlChars.NewLine)
            Else
            End If

            txtres_801.AppendText(ControlChars.NewLine)
            txtres_801.AppendText("Warping constant")
            txtres_801.AppendText(ControlChars.NewLine)
            If gallalia_main.unidades = "MKS" Then
                txtres_801.AppendText("Cw [cm6] = " + Format(Cw, "###,###,##0.00"))
                txtres_801.AppendText(ControlChars.NewLine)
            ElseIf gallalia_main.unidades = "US" Then
                ' The warping constant is a sixth-power quantity. It is divided by 268.536 cm⁶ per
                ' in⁶, or by 1.0E-06 cm⁶ per mm⁶.
                txtres_801.AppendText("Cw [in6] = " + Format(Cw / 268.536, "###,###,##0.00"))
                txtres_801.AppendText(ControlChars.NewLine)
            ElseIf gallalia_main.unidades = "SI" Then
                txtres_801.AppendText("Cw [mm6] = " + Format(Cw / 1.0E-06, "###,###,##0.00"))
                txtres_801.AppendText(ControlChars.NewLine)
            Else
            End If
        End If

        '****************************************************************************Generacion memoria calculo
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText(ControlChars.NewLine)
        ' The bold header uses the same SelectionFont technique as the results header. The caret
        ' is at the end of the text, so only the header line is bold.
        txtres_801.SelectionFont = New Font(txtres_801.Font, FontStyle.Bold)
        txtres_801.AppendText("<<<Calculation note>>>")
        txtres_801.SelectionFont = New Font(txtres_801.Font, FontStyle.Regular)
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Gallalia SDS - Tools " + gallalia_main.version + ", All rights reserved @ RENRETRO " + gallalia_main.version)
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Design: Properties, Type: N/A, Code: N/A")
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Description: N/A")
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Entry data")
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText(ControlChars.NewLine)
        ' The note echoes the section code as a number, and each input as it was typed. It uses
        ' the user's units and the current label text, not the converted values that went into the
        ' calculation.
        txtres_801.AppendText("Section = " + CStr(secc_801))
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText("Dimensions")
        txtres_801.AppendText(ControlChars.NewLine)
        txtres_801.AppendText(Label1.Text + " = " + txtb1_801.Text + ControlChars.NewLine)
        ' These conditions repeat the section lists used when reading the inputs, so the echo
        ' shows exactly the fields that were read.
        If secc_801 = 6 Or secc_801 = 7 Or secc_801 = 9 Or secc_801 = 101 Then
            txtres_801.AppendText(Label2.Text + " = " + txtb2_801.Text + ControlChars.NewLine)
        Else
        End If

        If secc_801 = 7 Or secc_801 = 101 Then
            txtres_801.AppendText(Label3.Text + " = " + txtb3_801.Text + ControlChars.NewLine)
        Else
        End If

        If secc_801 = 3 Or secc_801 = 4 Then
        Else
            txtres_801.AppendText(Label4.Text + " = " + txth_801.Text + ControlChars.NewLine)
        End If

        If secc_801 = 1 Or secc_801 = 2 Or secc_801 = 3 Or secc_801 = 4 Then
        Else
            txtres_801.AppendText(Label5.Text + " = " + txttf1_801.Text + ControlChars.NewLine)
        End If

        If secc_801 = 7 Or secc_801 = 9 Or secc_801 = 101 Then
            txtres_801.AppendText(Label6.Text + " = " + txttf2_801.Text + ControlChars.NewLine)
        Else
        End If

        If secc_801 = 2 Or secc_801 = 4 Then
        Else
            txtres_801.AppendText(Label7.Text + " = " + txttw_801.Text + ControlChars.NewLine)
        End If

        If secc_801 = 101 Then
            ' The angle is printed with a degree sign because delta is taken in degrees without
            ' conversion.
            txtres_801.AppendText("δ [⁰] = " + txtdelta_801.Text + ControlChars.NewLine)
            txtres_801.AppendText(Label9.Text + " = " + txtte_801.Text + ControlChars.NewLine)
        Else
        End If
        txtres_801.AppendText(ControlChars.NewLine)

        Dim n As Integer
        Dim m As Integer
        ' Both a and b are Double arrays, because the As clause applies to every name in the list.
        ' The same holds for c and d.
        Dim a(), b() As Double
        Dim allx As Double, ally As Double
        Dim c(), d() As Double
        Dim delta_sng As Double

        '****************************************************************************Generacion grafico en objeto chart
        If secc_801 = 1 Then
            ' Each outline is a closed polygon whose last point repeats the first. The outer
            ' rectangle runs (0,0), (0,h), (b1,h), (b1,0), (0,0). The inner one is the same path
            ' inset by tw / 10 on every side. With b1 = 20, h = 30 and tw = 10, the inner corners
            ' are (1,1) and (19,29).
            veccx_801.Add(0)
            veccx_801.Add(0)
            veccx_801.Add(b1)
            veccx_801.Add(b1)
            veccx_801.Add(0)
            veccy_801.Add(0)
            veccy_801.Add(h)
            veccy_801.Add(h)
            veccy_801.Add(0)
            veccy_801.Add(0)
            veccx2_801.Add(tw / 10)
            veccx2_801.Add(tw / 10)
            veccx2_801.Add(b1 - tw / 10)
            veccx2_801.Add(b1 - tw / 10)
            veccx2_801.Add(tw / 10)
            veccy2_801.Add(tw / 10)
            veccy2_801.Add(h - tw / 10)
            veccy2_801.Add(h - tw / 10)
            veccy2_801.Add(tw / 10)
            veccy2_801.Add(tw / 10)
        ElseIf secc_801 = 2 Then
            ' Section 2 is drawn solid, so only the outer rectangle is added.
            veccx_801.Add(0)
            veccx_801.Add(0)
            veccx_801.Add(b1)
            veccx_801.Add(b1)
            veccx_801.Add(0)
            veccy_801.Add(0)
            veccy_801.Add(h)
            veccy_801.Add(h)
            veccy_801.Add(0)
            veccy_801.Add(0)
        ElseIf secc_801 = 3 Then
            ' Section 3 samples 361 points at one-degree steps, so point 360 lands on point 0 and
            ' closes the curve. The formulas x = b1/2 - b1/2 cos(i) and y = b1/2 sin(i) trace a
            ' circle of radius b1/2 centred at (b1/2, 0). Its x runs from 0 to b1, and y goes
            ' below the axis.
            For i = 0 To 360
                veccx_801.Add(b1 / 2 - b1 / 2 * Math.Cos(i * Math.PI / 180))
                veccy_801.Add(b1 / 2 * Math.Sin(i * Math.PI / 180))
            Next i
            For i = 0 To 360
                ' The inner circle has radius b1/2 - tw/10, but it is first centred at (b1/2 -
                ' tw/10, 0). The next loop adds tw/10 to every x, which moves the centre to b1/2
                ' so that both circles share it. With b1 = 20 and tw = 20, the inner radius is 8
                ' and its x runs from 2 to 18.
                veccx2_801.Add(b1 / 2 - tw / 10 - (b1 / 2 - tw / 10) * Math.Cos(i * Math.PI / 180))
                veccy2_801.Add((b1 / 2 - tw / 10) * Math.Sin(i * Math.PI / 180))
            Next i
            For i = 0 To 360
                ' Each x is replaced in place. This relies on veccx2_801 holding exactly the 361
                ' points just added, which holds because the list was cleared at the start of the
                ' run.
                veccx2_801(i) = veccx2_801(i) + tw / 10
            Next i
        ElseIf secc_801 = 4 Then
            ' Section 4 is a solid circle, so only the outer curve is added.
            For i = 0 To 360
                veccx_801.Add(b1 / 2 - b1 / 2 * Math.Cos(i * Math.PI / 180))
                veccy_801.Add(b1 / 2 * Math.Sin(i * Math.PI / 180))
            Next i
        ElseIf secc_801 = 5 Then
            ' Section 5 uses the section 1 rectangle, but its inner path is inset by tw/10
            ' horizontally and by tf1/10 vertically.
            veccx_801.Add(0)
            veccx_801.Add(0)
            veccx_801.Add(b1)
            veccx_801.Add(b1)
            veccx_801.Add(0)
            veccy_801.Add(0)
            veccy_801.Add(h)
            veccy_801.Add(h)
            veccy_801.Add(0)
            veccy_801.Add(0)
            veccx2_801.Add(tw / 10)
            veccx2_801.Add(tw / 10)
            veccx2_801.Add(b1 - tw / 10)
            veccx2_801.Add(b1 - tw / 10)
            veccx2_801.Add(tw / 10)
            veccy2_801.Add(tf1 / 10)
            veccy2_801.Add(h - tf1 / 10)
            veccy2_801.Add(h - tf1 / 10)
            veccy2_801.Add(tf1 / 10)
            veccy2_801.Add(tf1 / 10)
        ElseIf secc_801 = 6 Then
            ' The 13-point outer path walks the bottom flange, steps in to the webs by the offset
            ' (b2 - b1 - 2 * tw/10) / 2, climbs to the top flange and returns down the right side.
            ' With b2 = 30, b1 = 10 and tw = 50, the offset is (30 - 10 - 10) / 2 = 5, so the
            ' webs' outer faces are at x = 5 and x = 25. The inner path is the box between the
            ' webs, from x = 10 to x = 20.
            veccx_801.Add(0)
            veccx_801.Add(0)
            veccx_801.Add((b2 - b1 - 2 * (tw / 10)) / 2)
            veccx_801.Add((b2 - b1 - 2 * (tw / 10)) / 2)
            veccx_801.Add(0)
            veccx_801.Add(0)
            veccx_801.Add(b2)
            veccx_801.Add(b2)
            veccx_801.Add(b2 - (b2 - b1 - 2 * (tw / 10)) / 2)
            veccx_801.Add(b2 - (b2 - b1 - 2 * (tw / 10)) / 2)
            veccx_801.Add(b2)
            veccx_801.Add(b2)
            veccx_801.Add(0)
            veccy_801.Add(0)
            veccy_801.Add(tf1 / 10)
            veccy_801.Add(tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h)
            veccy_801.Add(h)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(tf1 / 10)
            veccy_801.Add(tf1 / 10)
            veccy_801.Add(0)
            veccy_801.Add(0)
            veccx2_801.Add((b2 - b1 - 2 * (tw / 10)) / 2 + tw / 10)
            veccx2_801.Add((b2 - b1 - 2 * (tw / 10)) / 2 + tw / 10)
            veccx2_801.Add(b2 - tw / 10 - (b2 - b1 - 2 * (tw / 10)) / 2)
            veccx2_801.Add(b2 - tw / 10 - (b2 - b1 - 2 * (tw / 10)) / 2)
            veccx2_801.Add((b2 - b1 - 2 * (tw / 10)) / 2 + tw / 10)
            veccy2_801.Add(tf1 / 10)
            veccy2_801.Add(h - tf1 / 10)
            veccy2_801.Add(h - tf1 / 10)
            veccy2_801.Add(tf1 / 10)
            veccy2_801.Add(tf1 / 10)
        ElseIf secc_801 = 7 Then
            ' Points 4 to 9 are computed from earlier entries of the same list (indices 3, 5 and
            ' 7), so these Add calls must stay in this order. Inserting a point before them would
            ' shift every index they read. The bottom flange spans b3, and the top flange of width
            ' b1 is centred on it. With b3 = 30, b2 = 10, tw = 50 and b1 = 24, the web face is at
            ' 5, and the top flange runs from 3 to 27.
            veccx_801.Add(0)
            veccx_801.Add(0)
            veccx_801.Add((b3 - b2 - 2 * (tw / 10)) / 2)
            veccx_801.Add((b3 - b2 - 2 * (tw / 10)) / 2)
            veccx_801.Add(veccx_801(3) - (b1 - b2 - 2 * (tw / 10)) / 2)
            veccx_801.Add(veccx_801(3) - (b1 - b2 - 2 * (tw / 10)) / 2)
            veccx_801.Add(veccx_801(5) + b1)
            veccx_801.Add(veccx_801(5) + b1)
            veccx_801.Add(veccx_801(7) - (b1 - b2 - 2 * (tw / 10)) / 2)
            veccx_801.Add(veccx_801(7) - (b1 - b2 - 2 * (tw / 10)) / 2)
            veccx_801.Add(b3)
            veccx_801.Add(b3)
            veccx_801.Add(0)
            ' Here the bottom flange uses tf2 and the top flange uses tf1, which matches the check
            ' that their sum stays below h.
            veccy_801.Add(0)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h)
            veccy_801.Add(h)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(0)
            veccy_801.Add(0)
            ' The inner path is the box between the two webs, from the web's inner face to the
            ' same distance from b3.
            veccx2_801.Add((b3 - b2 - 2 * (tw / 10)) / 2 + tw / 10)
            veccx2_801.Add((b3 - b2 - 2 * (tw / 10)) / 2 + tw / 10)
            veccx2_801.Add(b3 - tw / 10 - (b3 - b2 - 2 * (tw / 10)) / 2)
            veccx2_801.Add(b3 - tw / 10 - (b3 - b2 - 2 * (tw / 10)) / 2)
            veccx2_801.Add((b3 - b2 - 2 * (tw / 10)) / 2 + tw / 10)
            veccy2_801.Add(tf2 / 10)
            veccy2_801.Add(h - tf1 / 10)
            veccy2_801.Add(h - tf1 / 10)
            veccy2_801.Add(tf2 / 10)
            veccy2_801.Add(tf2 / 10)
        ElseIf secc_801 = 8 Then
            ' Section 8 has a single web of thickness tw/10 centred on the width b1. Its faces are
            ' at (b1 - tw/10)/2 and that value plus tw/10, so with b1 = 20 and tw = 10 the web
            ' spans x = 9.5 to 10.5. There is no inner path; the section is drawn solid.
            veccx_801.Add(0)
            veccx_801.Add(0)
            veccx_801.Add((b1 - tw / 10) / 2)
            veccx_801.Add((b1 - tw / 10) / 2)
            veccx_801.Add(0)
            veccx_801.Add(0)
            veccx_801.Add(b1)
            veccx_801.Add(b1)
            veccx_801.Add((b1 - tw / 10) / 2 + tw / 10)
            veccx_801.Add((b1 - tw / 10) / 2 + tw / 10)
            veccx_801.Add(b1)
            veccx_801.Add(b1)
            veccx_801.Add(0)
            veccy_801.Add(0)
            veccy_801.Add(tf1 / 10)
            veccy_801.Add(tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h)
            veccy_801.Add(h)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(tf1 / 10)
            veccy_801.Add(tf1 / 10)
            veccy_801.Add(0)
            veccy_801.Add(0)
        ElseIf secc_801 = 9 Then
            ' Section 9 has a single web, with the bottom flange b2 and the top flange b1. As in
            ' section 7, points 4 to 9 read indices 3, 5 and 7 of this same list, so the order of
            ' the Add calls matters.
            veccx_801.Add(0)
            veccx_801.Add(0)
            veccx_801.Add((b2 - tw / 10) / 2)
            veccx_801.Add((b2 - tw / 10) / 2)
            veccx_801.Add(veccx_801(3) - (b1 - tw / 10) / 2)
            veccx_801.Add(veccx_801(3) - (b1 - tw / 10) / 2)
            veccx_801.Add(veccx_801(5) + b1)
            veccx_801.Add(veccx_801(5) + b1)
            veccx_801.Add(veccx_801(7) - (b1 - tw / 10) / 2)
            veccx_801.Add(veccx_801(7) - (b1 - tw / 10) / 2)
            veccx_801.Add(b2)
            veccx_801.Add(b2)
            veccx_801.Add(0)
            veccy_801.Add(0)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h)
            veccy_801.Add(h)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(0)
            veccy_801.Add(0)
        ElseIf secc_801 = 101 Then
            ' Section 101 has tapered webs. Each web shifts horizontally by its clear height h -
            ' tf1/10 - tf2/10 times tan(delta), with delta in degrees. For a clear height of 20
            ' and delta = 45, the shift is 20, so point 3 lies 20 to the left of point 2.
            veccx_801.Add(0)
            veccx_801.Add(0)
            veccx_801.Add((b3 - b2 - 2 * (tw / 10)) / 2)
            veccx_801.Add((b3 - b2 - 2 * (tw / 10)) / 2 - (h - tf1 / 10 - tf2 / 10) * Math.Tan(delta * Math.PI / 180))
            veccx_801.Add(veccx_801(3) - (b1 - tw / 10) / 2)
            veccx_801.Add(veccx_801(3) - (b1 - tw / 10) / 2)
            veccx_801.Add(veccx_801(5) + b1)
            veccx_801.Add(veccx_801(5) + b1)
            ' When te > 0, the x path gets six more points here and the y path two, which gives 17
            ' of each with the shared points. Otherwise x gets ten and y six, which gives 21 of
            ' each. The two branches must stay matched, because the drawing and bounds loops read
            ' both lists at the same index.
            If te > 0 Then
                ' delta_sng is a running x position built in four steps from point 7. Points 8 and
                ' 9 are then placed (b1 - tw/10)/2 to its left.
                delta_sng = veccx_801(7) - (b1 - tw / 10) / 2
                delta_sng = delta_sng + (h - tf1 / 10 - tf2 / 10) * Math.Tan(delta * Math.PI / 180)
                delta_sng = delta_sng + b2
                delta_sng = delta_sng + (h - tf1 / 10 - tf2 / 10) * Math.Tan(delta * Math.PI / 180)
                veccx_801.Add(delta_sng - (b1 - tw / 10) / 2)
                veccx_801.Add(delta_sng - (b1 - tw / 10) / 2)
                veccx_801.Add(veccx_801(9) + b1)
                veccx_801.Add(veccx_801(9) + b1)
                veccx_801.Add(veccx_801(11) - (b1 - tw / 10) / 2)
                ' Point 13 reads point 12, which was added just above, so these lines depend on
                ' their order.
                veccx_801.Add(veccx_801(12) - (h - tf1 / 10 - tf2 / 10) * Math.Tan(delta * Math.PI / 180))
            Else
                ' Each point in this branch is built from one added just before it (indices 7 to
                ' 16), so the order of these Add calls fixes the shape.
                veccx_801.Add(veccx_801(7) - (b1 - tw / 10) / 2)
                veccx_801.Add(veccx_801(8) + (h - tf1 / 10 - tf2 / 10) * Math.Tan(delta * Math.PI / 180))
                veccx_801.Add(veccx_801(9) + b2)
                veccx_801.Add(veccx_801(10) + (h - tf1 / 10 - tf2 / 10) * Math.Tan(delta * Math.PI / 180))
                veccx_801.Add(veccx_801(11) - (b1 - tw / 10) / 2)
                veccx_801.Add(veccx_801(11) - (b1 - tw / 10) / 2)
                veccx_801.Add(veccx_801(13) + b1)
                veccx_801.Add(veccx_801(13) + b1)
                veccx_801.Add(veccx_801(15) - (b1 - tw / 10) / 2)
                veccx_801.Add(veccx_801(16) - (h - tf1 / 10 - tf2 / 10) * Math.Tan(delta * Math.PI / 180))
            End If

            veccx_801.Add(b3)
            veccx_801.Add(b3)
            veccx_801.Add(0)
            veccy_801.Add(0)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h)
            veccy_801.Add(h)
            If te > 0 Then
                ' With te > 0, points 7 and 8 sit te/10 above h - tf1/10. For example, h = 40, tf1
                ' = 20 and te = 10 give 39.
                veccy_801.Add(h - tf1 / 10 + te / 10)
                veccy_801.Add(h - tf1 / 10 + te / 10)
            Else
                veccy_801.Add(h - tf1 / 10)
                veccy_801.Add(h - tf1 / 10)
                veccy_801.Add(tf2 / 10)
                veccy_801.Add(tf2 / 10)
                veccy_801.Add(h - tf1 / 10)
                veccy_801.Add(h - tf1 / 10)
            End If

            veccy_801.Add(h)
            veccy_801.Add(h)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(h - tf1 / 10)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(tf2 / 10)
            veccy_801.Add(0)
            veccy_801.Add(0)

            If te > 0 Then
                ' With te > 0, the inner path is five points that close on veccx2_801(0), which
                ' later points read. Otherwise a single point at the origin is added to each list,
                ' so ds2_801 still receives one point.
                veccx2_801.Add((b3 - b2 - 2 * (tw / 10)) / 2 + tw / 10)
                veccx2_801.Add(veccx2_801(0) - (h - tf1 / 10 - tf2 / 10) * Math.Tan(delta * Math.PI / 180))
                veccx2_801.Add(veccx2_801(0) + b2 + (h - tf1 / 10 - tf2 / 10) * Math.Tan(delta * Math.PI / 180))
                veccx2_801.Add(veccx2_801(0) + b2)
                veccx2_801.Add((b3 - b2 - 2 * (tw / 10)) / 2 + tw / 10)
            Else
                veccx2_801.Add(0)
            End If

            If te > 0 Then
                veccy2_801.Add(tf2 / 10)
                veccy2_801.Add(h - tf1 / 10)
                veccy2_801.Add(h - tf1 / 10)
                veccy2_801.Add(tf2 / 10)
                veccy2_801.Add(tf2 / 10)
            Else
                veccy2_801.Add(0)
            End If
        Else
        End If

        ' a and b hold the outer points converted from centimetres to display units, the inverse
        ' of the input conversion. ReDim to Count - 1 gives Count elements.
        ReDim a(veccx_801.Count - 1)
        ReDim b(veccx_801.Count - 1)
        For n = 0 To veccx_801.Count - 1
            If gallalia_main.unidades = "MKS" Then
                a(n) = veccx_801(n)
                b(n) = veccy_801(n)
            ElseIf gallalia_main.unidades = "US" Then
                a(n) = veccx_801(n) / 2.54
                b(n) = veccy_801(n) / 2.54
            ElseIf gallalia_main.unidades = "SI" Then
                a(n) = veccx_801(n) / 0.1
                b(n) = veccy_801(n) / 0.1
            Else
            End If
        Next n
        ' The outline line is light coral and point symbols are off, so only the path is shown.
        ds1_801.X.CopyDataIn(a)
        ds1_801.Y.CopyDataIn(b)
        ds1_801.SymbolStyle.Color = Color.Black
        ds1_801.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.None
        ds1_801.SymbolStyle.Size = 3
        ds1_801.LineStyle.Color = Color.LightCoral
        ds1_801.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.Solid
        ds1_801.LineStyle.Thickness = 1

        ' For sections 2, 4, 8 and 9 the inner lists are empty. ReDim to -1 then gives zero-length
        ' arrays, and the check below skips them.
        ReDim c(veccx2_801.Count - 1)
        ReDim d(veccx2_801.Count - 1)
        For m = 0 To veccx2_801.Count - 1
            If gallalia_main.unidades = "MKS" Then
                c(m) = veccx2_801(m)
                d(m) = veccy2_801(m)
            ElseIf gallalia_main.unidades = "US" Then
                c(m) = veccx2_801(m) / 2.54
                d(m) = veccy2_801(m) / 2.54
            ElseIf gallalia_main.unidades = "SI" Then
                c(m) = veccx2_801(m) / 0.1
                d(m) = veccy2_801(m) / 0.1
            Else
            End If
        Next m
        ' Solid sections 2, 4, 8 and 9 leave ds2_801 with no data. All other sections draw their
        ' inner path with a white line.
        If secc_801 = 2 Or secc_801 = 4 Or secc_801 = 8 Or secc_801 = 9 Then
        Else
            ds2_801.X.CopyDataIn(c)
            ds2_801.Y.CopyDataIn(d)
            ds2_801.SymbolStyle.Color = Color.Black
            ds2_801.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.None
            ds2_801.SymbolStyle.Size = 3
            ds2_801.LineStyle.Color = Color.White
            ds2_801.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.Solid
            ds2_801.LineStyle.Thickness = 1
        End If

        chart1_801.ChartArea.AxisX.Text = ""
        chart1_801.ChartArea.AxisY.Text = ""

        ' A single range is used for both axes. allx becomes the largest x or y coordinate and
        ' ally the smallest, both in centimetres. For section 1 with b1 = 20 and h = 30, the range
        ' is 0 to 30 on both axes. For the section 3 circle with b1 = 20, it is -10 to 20, because
        ' y reaches -10.
        allx = 0
        ally = 0
        ' Both start from the first x point, which every section branch sets to 0, so the range
        ' always includes 0.
        allx = CDbl(veccx_801(0))
        ally = CDbl(veccx_801(0))
        ' The loop runs from 1 to Count and reads index i - 1, so it covers every outer point.
        ' Only the outer path is scanned. veccy_801 must be at least as long as veccx_801, which
        ' each branch ensures by adding equal numbers of points.
        For i = 1 To veccx_801.Count
            If veccx_801(i - 1) > allx Then
                allx = CDbl(veccx_801(i - 1))
            End If
            If veccx_801(i - 1) < ally Then
                ally = CDbl(veccx_801(i - 1))
            End If
            If veccy_801(i - 1) > allx Then
                allx = CDbl(veccy_801(i - 1))
            End If
            If veccy_801(i - 1) < ally Then
                ally = CDbl(veccy_801(i - 1))
            End If
        Next i

        ' The bounds are converted with the same factors as the point data, so the axes match the
        ' plotted values. AxisY2 gets the same range as AxisY.
        If gallalia_main.unidades = "MKS" Then
            chart1_801.ChartArea.AxisX.Max = allx
            chart1_801.ChartArea.AxisX.Min = ally
            chart1_801.ChartArea.AxisY.Max = allx
            chart1_801.ChartArea.AxisY.Min = ally
            chart1_801.ChartArea.AxisY2.Max = allx
            chart1_801.ChartArea.AxisY2.Min = ally
        ElseIf gallalia_main.unidades = "US" Then
            chart1_801.ChartArea.AxisX.Max = allx / 2.54
            chart1_801.ChartArea.AxisX.Min = ally / 2.54
            chart1_801.ChartArea.AxisY.Max = allx / 2.54
            chart1_801.ChartArea.AxisY.Min = ally / 2.54
            chart1_801.ChartArea.AxisY2.Max = allx / 2.54
            chart1_801.ChartArea.AxisY2.Min = ally / 2.54
        ElseIf gallalia_main.unidades = "SI" Then
            chart1_801.ChartArea.AxisX.Max = allx / 0.1
            chart1_801.ChartArea.AxisX.Min = ally / 0.1
            chart1_801.ChartArea.AxisY.Max = allx / 0.1
            chart1_801.ChartArea.AxisY.Min = ally / 0.1
            chart1_801.ChartArea.AxisY2.Max = allx / 0.1
            chart1_801.ChartArea.AxisY2.Min = ally / 0.1
        Else
        End If

        ' This exact label text is what the section and TextChanged handlers compare against when
        ' they downgrade the result to Obsolete.
        RibbonButton1.SmallImage = My.Resources.Resource1.results_green
        RibbonLabel1.Text = "Results: Available"

        Exit Sub
' Reached only while inputs are being read, before any result is printed, so the box shows just
' the Results header.
errorhandler:
        MessageBox.Show("Data entry error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Sub
' Reached from the checks, the section routine, printing or drawing. Text already appended stays
' in the box, and the status stays 'Not available' because it is set to Available only at the very
' end.
datawrong:
        MessageBox.Show("Program error, please report!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Selecting section 1 enables exactly the inputs Btncalc_801_Click reads for it (b1, h and tw)
    ''' and shows its two pictures. Disabled boxes keep their text, but the calculation does not
    ''' read them for this section. A result marked Available becomes Obsolete, while a result that
    ''' is Not available stays as it is.
    ''' </summary>
    Private Sub Btnsecc1_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc1_801.Click
        secc_801 = 1
        picbox1_801.Image = My.Resources.Resource1.steel_secc_1
        picbox2_801.Image = My.Resources.Resource1.steel_prop_1
        txtb1_801.Enabled = True
        txtb2_801.Enabled = False
        txtb3_801.Enabled = False
        txth_801.Enabled = True
        txttf1_801.Enabled = False
        txttf2_801.Enabled = False
        txttw_801.Enabled = True
        txtdelta_801.Enabled = False
        txtte_801.Enabled = False
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Section 2 reads only b1 and h. Its outline is a solid rectangle with no wall thickness.
    ''' </summary>
    Private Sub Btnsecc2_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc2_801.Click
        secc_801 = 2
        picbox1_801.Image = My.Resources.Resource1.steel_secc_2
        picbox2_801.Image = My.Resources.Resource1.steel_prop_2
        txtb1_801.Enabled = True
        txtb2_801.Enabled = False
        txtb3_801.Enabled = False
        txth_801.Enabled = True
        txttf1_801.Enabled = False
        txttf2_801.Enabled = False
        txttw_801.Enabled = False
        txtdelta_801.Enabled = False
        txtte_801.Enabled = False
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Section 3 reads b1 and tw: the diameter and the wall of the circle.
    ''' </summary>
    Private Sub Btnsecc3_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc3_801.Click
        secc_801 = 3
        picbox1_801.Image = My.Resources.Resource1.steel_secc_3
        picbox2_801.Image = My.Resources.Resource1.steel_prop_3
        txtb1_801.Enabled = True
        txtb2_801.Enabled = False
        txtb3_801.Enabled = False
        txth_801.Enabled = False
        txttf1_801.Enabled = False
        txttf2_801.Enabled = False
        txttw_801.Enabled = True
        txtdelta_801.Enabled = False
        txtte_801.Enabled = False
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Section 4 reads only b1, the diameter of a solid circle.
    ''' </summary>
    Private Sub Btnsecc4_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc4_801.Click
        secc_801 = 4
        picbox1_801.Image = My.Resources.Resource1.steel_secc_4
        picbox2_801.Image = My.Resources.Resource1.steel_prop_4
        txtb1_801.Enabled = True
        txtb2_801.Enabled = False
        txtb3_801.Enabled = False
        txth_801.Enabled = False
        txttf1_801.Enabled = False
        txttf2_801.Enabled = False
        txttw_801.Enabled = False
        txtdelta_801.Enabled = False
        txtte_801.Enabled = False
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Section 5 reads b1, h, tf1 and tw. Horizontal and vertical walls have separate thicknesses.
    ''' </summary>
    Private Sub Btnsecc5_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc5_801.Click
        secc_801 = 5
        picbox1_801.Image = My.Resources.Resource1.steel_secc_5
        picbox2_801.Image = My.Resources.Resource1.steel_prop_5
        txtb1_801.Enabled = True
        txtb2_801.Enabled = False
        txtb3_801.Enabled = False
        txth_801.Enabled = True
        txttf1_801.Enabled = True
        txttf2_801.Enabled = False
        txttw_801.Enabled = True
        txtdelta_801.Enabled = False
        txtte_801.Enabled = False
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Section 6 reads b1, b2, h, tf1 and tw. b2 is the flange width and b1 the clear width between
    ''' the webs.
    ''' </summary>
    Private Sub Btnsecc6_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc6_801.Click
        secc_801 = 6
        picbox1_801.Image = My.Resources.Resource1.steel_secc_6
        picbox2_801.Image = My.Resources.Resource1.steel_prop_6
        txtb1_801.Enabled = True
        txtb2_801.Enabled = True
        txtb3_801.Enabled = False
        txth_801.Enabled = True
        txttf1_801.Enabled = True
        txttf2_801.Enabled = False
        txttw_801.Enabled = True
        txtdelta_801.Enabled = False
        txtte_801.Enabled = False
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Section 7 reads every input except delta and te. It uses b1 and b3 for the two flanges, and
    ''' tf1 and tf2 for their thicknesses.
    ''' </summary>
    Private Sub Btnsecc7_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc7_801.Click
        secc_801 = 7
        picbox1_801.Image = My.Resources.Resource1.steel_secc_7
        picbox2_801.Image = My.Resources.Resource1.steel_prop_7
        txtb1_801.Enabled = True
        txtb2_801.Enabled = True
        txtb3_801.Enabled = True
        txth_801.Enabled = True
        txttf1_801.Enabled = True
        txttf2_801.Enabled = True
        txttw_801.Enabled = True
        txtdelta_801.Enabled = False
        txtte_801.Enabled = False
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Section 8 reads b1, h, tf1 and tw, with a single central web.
    ''' </summary>
    Private Sub Btnsecc8_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc8_801.Click
        secc_801 = 8
        picbox1_801.Image = My.Resources.Resource1.steel_secc_8
        picbox2_801.Image = My.Resources.Resource1.steel_prop_8
        txtb1_801.Enabled = True
        txtb2_801.Enabled = False
        txtb3_801.Enabled = False
        txth_801.Enabled = True
        txttf1_801.Enabled = True
        txttf2_801.Enabled = False
        txttw_801.Enabled = True
        txtdelta_801.Enabled = False
        txtte_801.Enabled = False
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Section 9 reads b1, b2, h, tf1, tf2 and tw, with a single web between flanges of different
    ''' widths.
    ''' </summary>
    Private Sub Btnsecc9_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc9_801.Click
        secc_801 = 9
        picbox1_801.Image = My.Resources.Resource1.steel_secc_9
        picbox2_801.Image = My.Resources.Resource1.steel_prop_9
        txtb1_801.Enabled = True
        txtb2_801.Enabled = True
        txtb3_801.Enabled = False
        txth_801.Enabled = True
        txttf1_801.Enabled = True
        txttf2_801.Enabled = True
        txttw_801.Enabled = True
        txtdelta_801.Enabled = False
        txtte_801.Enabled = False
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Btnsecc10_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc10_801.Click
    End Sub

    Private Sub Btnsecc11_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc11_801.Click
    End Sub

    ''' <summary>
    ''' Section 101 is the only one that reads all nine inputs, including delta for the web angle
    ''' and te.
    ''' </summary>
    Private Sub Btnsecc101_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecc101_801.Click
        secc_801 = 101
        picbox1_801.Image = My.Resources.Resource1.steel_secc_101
        picbox2_801.Image = My.Resources.Resource1.steel_prop_101
        txtb1_801.Enabled = True
        txtb2_801.Enabled = True
        txtb3_801.Enabled = True
        txth_801.Enabled = True
        txttf1_801.Enabled = True
        txttf2_801.Enabled = True
        txttw_801.Enabled = True
        txtdelta_801.Enabled = True
        txtte_801.Enabled = True
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Any edit resets the field's warning colour to white, then downgrades an Available result to
    ''' Obsolete. Each input box below repeats this pattern for its own field.
    ''' </summary>
    Private Sub Txtb1_801_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtb1_801.TextChanged
        txtb1_801.BackColor = Color.White
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txtb2_801_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtb2_801.TextChanged
        txtb2_801.BackColor = Color.White
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txtb3_801_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtb3_801.TextChanged
        txtb3_801.BackColor = Color.White
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txth_801_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txth_801.TextChanged
        txth_801.BackColor = Color.White
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txttf1_801_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttf1_801.TextChanged
        txttf1_801.BackColor = Color.White
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txttf2_801_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttf2_801.TextChanged
        txttf2_801.BackColor = Color.White
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txttw_801_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttw_801.TextChanged
        txttw_801.BackColor = Color.White
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txtdelta_801_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdelta_801.TextChanged
        txtdelta_801.BackColor = Color.White
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txtte_801_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtte_801.TextChanged
        txtte_801.BackColor = Color.White
        If RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Btnsave_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave_801.Click
    End Sub

    ''' <summary>
    ''' The chart receives the BMP image format through its own SaveImage call; no file path is
    ''' passed from here.
    ''' </summary>
    Private Sub Btncopy_801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncopy_801.Click
        chart1_801.SaveImage(System.Drawing.Imaging.ImageFormat.Bmp)
    End Sub

    Private Sub RibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton2.Click

    End Sub

    Private Sub RibbonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton3.Click
        ' Clearing the caret that a click in the note left, then selecting all text, makes Copy
        ' place the whole results note on the clipboard. The text stays selected afterwards.
        txtres_801.DeselectAll()
        txtres_801.Select(0, txtres_801.TextLength)
        txtres_801.Copy()
    End Sub
End Class
