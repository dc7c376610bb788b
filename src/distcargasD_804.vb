''' <summary>
''' Computes how a set of point loads spreads across parallel beams, where each beam is placed by
''' its position X across a width A and each load by its magnitude P and position e. Two grids hold
''' the beams and the loads. Their add, edit, delete and clear handlers keep each grid's data rows
''' packed from row 1, with a counter naming the next free row and a selected-row field naming the
''' row the entry boxes act on. The calculate handler checks the inputs and gives beam i the
''' reaction Σ over loads of P/n·(1 + (e − A/2)(Xi − A/2)·n / Σ(Xk − A/2)²). It then writes the
''' reactions, their total and an echo of the entries to the results box. The status label text
''' doubles as the result state: Not available, Available, or Obsolete once an input changes after a
''' successful run.
''' </summary>
Public Class distcargasD_804
#Region "Metodos y variables"
    ''' <summary>
    ''' Index of the next free data row in the beam grid; row 0 is the header, so with k beams
    ''' entered it holds k + 1, which is also the row of the blank entry line at the bottom.
    ''' </summary>
    Public n1_804 As Integer
    ''' <summary>
    ''' Beam grid row that edit and delete act on; it is set by clicking a row and reset to n1_804
    ''' (the blank line) after add, delete or clear, which makes a later edit do nothing until a row
    ''' is clicked.
    ''' </summary>
    Public selectrow1_804 As Integer

    ''' <summary>
    ''' Same counter and selection pair for the load grid.
    ''' </summary>
    Public n2_804 As Integer
    Public selectrow2_804 As Integer

    ''' <summary>
    ''' Advances the progress bar by 10 per tick once the calculate handler has enabled the timer,
    ''' and stops adding when the bar is at its maximum.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If Not barra_804.Value = barra_804.Maximum Then
            barra_804.Value = barra_804.Value + 10
        Else
        End If
    End Sub
#End Region

#Region "Carga"
    Private Sub DistcargasD_804_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim output As String() = C1.Win.C1Themes.C1ThemeController.GetThemes()
        ' gallalia_main.tema is an index into the installed theme list, so it must be within the range
        ' of GetThemes().
        Dim tema_temp As String = output(gallalia_main.tema)
        ' The same theme is applied to the tab control, both grids and the status bar.
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(tabdatos_804, C1.Win.C1Themes.C1ThemeController.GetThemeByName(tema_temp, False))
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(grid1_804, C1.Win.C1Themes.C1ThemeController.GetThemeByName(tema_temp, False))
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(grid2_804, C1.Win.C1Themes.C1ThemeController.GetThemeByName(tema_temp, False))
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(C1StatusBar1, C1.Win.C1Themes.C1ThemeController.GetThemeByName(tema_temp, False))

        ' Read-only, so text reaches the results box only through AppendText in this class.
        txtres_804.ReadOnly = True
        txtres_804.AppendText("Results not available")
        txtres_804.AppendText(vbNewLine)

        ' Both grids start with no data rows: the next free row and the selected row both point at
        ' row 1.
        n1_804 = 1
        selectrow1_804 = n1_804
        ' Column headers default to the cm and T labels, which the MKS branch keeps; the US and SI
        ' branches overwrite them along with the entry labels.
        grid1_804(0, 0) = "#"
        grid1_804(0, 1) = "X [cm]"
        grid1_804(0, 2) = "I [cm4]"

        n2_804 = 1
        selectrow2_804 = n2_804
        grid2_804(0, 0) = "#"
        grid2_804(0, 1) = "P [T]"
        grid2_804(0, 2) = "e [cm]"

        txti_804.Enabled = False
        RibbonButton2.Enabled = False

        ' A unit string other than these three leaves the default headers and the status label
        ' unchanged.
        If gallalia_main.unidades = "MKS" Then
            RibbonLabel2.Text = "MKS"


        ElseIf gallalia_main.unidades = "US" Then
            RibbonLabel2.Text = "US"
            Label1.Text = "A [in]"

            grid1_804(0, 0) = "#"
            grid1_804(0, 1) = "X [in]"
            grid1_804(0, 2) = "I [in4]"

            Label2.Text = "X [in]"
            Label3.Text = "I [in4]"

            grid2_804(0, 0) = "#"
            grid2_804(0, 1) = "P [k]"
            grid2_804(0, 2) = "e [in]"

            Label4.Text = "P [k]"
            Label5.Text = "e [in]"

        ElseIf gallalia_main.unidades = "SI" Then
            RibbonLabel2.Text = "SI"
            Label1.Text = "A [mm]"

            grid1_804(0, 0) = "#"
            grid1_804(0, 1) = "X [mm]"
            grid1_804(0, 2) = "I [mm4]"

            Label2.Text = "X [mm]"
            Label3.Text = "I [mm4]"

            grid2_804(0, 0) = "#"
            grid2_804(0, 1) = "P [kN]"
            grid2_804(0, 2) = "e [mm]"

            Label4.Text = "P [kN]"
            Label5.Text = "e [mm]"

        Else
        End If

    End Sub
#End Region

#Region "Calcular"
    Private Sub Btncalc_804_Click(sender As System.Object, e As System.EventArgs) Handles btncalc_804.Click
        ' The status goes back to Not available before any check, so a run that exits on bad input
        ' never leaves an earlier Available result showing.
        txtres_804.Text = ""

        txtres_804.SelectionFont = New Font(txtres_804.Font, FontStyle.Bold)
        txtres_804.AppendText("<<<Results>>>")
        txtres_804.SelectionFont = New Font(txtres_804.Font, FontStyle.Regular)
        txtres_804.AppendText(vbNewLine & vbNewLine & vbNewLine)

        RibbonButton1.SmallImage = My.Resources.Resource1.results_white
        RibbonLabel1.Text = "Results: Not available"

        Dim i As Integer
        Dim j As Integer
        Dim x As Double
        Dim suma1 As Double
        Dim lambda As Double

        Dim lista1 As New ArrayList

        ' Until the handler switches to label 2 below, a conversion error, such as non-numeric
        ' text in A, jumps to label 1 and is reported as a data entry error.
        On Error GoTo 1
        ' An empty A is marked red and the first tab shown; a negative A is marked yellow-green
        ' below, while A = 0 passes this check.
        If Me.txta_804.Text = "" Then
            Me.txta_804.BackColor = Color.Red
            Me.tabdatos_804.SelectedIndex = 0
            Exit Sub
        End If

        Dim A As Double
        ' A stays in the unit typed, like X and e in the grids. An unknown unit string leaves A at 0.
        If gallalia_main.unidades = "MKS" Then
            A = Me.txta_804.Text

        ElseIf gallalia_main.unidades = "US" Then
            A = Me.txta_804.Text

        ElseIf gallalia_main.unidades = "SI" Then
            A = Me.txta_804.Text

        Else
        End If

        If A < 0 Then
            Me.txta_804.BackColor = Color.GreenYellow
            Me.tabdatos_804.SelectedIndex = 0
            Exit Sub
        End If

        ' From here on, any runtime error is reported at label 2 as a program error rather than a
        ' data entry error.
        On Error GoTo 2
        Me.Timer1.Enabled = True

        barra_804.Value = 0

        ' Grid data rows run from 1 to Rows.Count − 2, since row 0 is the header and the last row
        ' is the blank entry line. Any beam with X greater than A stops the run, while X equal to
        ' A is allowed; the mark goes on the X entry box, not on the grid cell.
        For i = 1 To Me.grid1_804.Rows.Count - 2
            If Me.grid1_804.Item(i, 1) > A Then
                Me.txtx_804.BackColor = Color.GreenYellow
                MessageBox.Show("Error: X ≤ A!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next

        ' Same bound check on each load's e, held in column 2.
        For i = 1 To Me.grid2_804.Rows.Count - 2
            If Me.grid2_804.Item(i, 2) > A Then
                Me.txte_804.BackColor = Color.GreenYellow
                MessageBox.Show("Error: e ≤ A!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next

        ' n, the number of beams, kept as a Double so the divisions below are not integer ones.
        Dim sumacol As Double = Me.grid1_804.Rows.Count - 2
        Dim sumalineas As Double = 0

        ' Builds Σ(Xk − A/2)², the spread of the beams about the middle of the width.
        For i = 1 To Me.grid1_804.Rows.Count - 2
            sumalineas = sumalineas + (1 * (Me.grid1_804.Item(i, 1) - (A / 2)) ^ 2)
        Next
        ' A sum of 0 means every offset X - A/2 is 0, so each beam takes P/n: a divisor of 1 gives
        ' that instead of 0/0.
        If sumalineas = 0 Then sumalineas = 1

        ' For each beam, sums the share of every load. Example with A = 200, beams at X = 50 and
        ' 150 (n = 2, sum = 2500 + 2500 = 5000) and one load P = 10 at e = 150: beam 1 gets 10/2 ×
        ' (1 + 50 × (−50) × 2 / 5000) = 5 × 0 = 0, and beam 2 gets 5 × (1 + 1) = 10.
        For x = 1 To Me.grid1_804.Rows.Count - 2

            lambda = 0

            For j = 1 To Me.grid2_804.Rows.Count - 2
                ' Groups as (P/n) × (1 + (e − A/2)(X − A/2)·n / sum); a load at the middle (e =
                ' A/2) therefore splits evenly as P/n whatever X is.
                lambda = lambda + (Me.grid2_804.Item(j, 1) * 1 / sumacol) * ((1 + ((Me.grid2_804.Item(j, 2) - (A / 2)) * (Me.grid1_804.Item(x, 1) - (A / 2)) * sumacol) / sumalineas))
            Next

            ' lista1 is zero-based, so the beam in grid row i sits at lista1(i − 1).
            lista1.Add(lambda)
        Next

        ' Total of all reactions, printed below so it can be set against the loads entered.
        suma1 = 0
        For i = 1 To Me.grid1_804.Rows.Count - 2
            suma1 = suma1 + lista1(i - 1)
        Next

        If gallalia_main.unidades = "MKS" Then
            txtres_804.AppendText("Beam reactions Ri [T]")
            txtres_804.AppendText(vbNewLine & vbNewLine)
        ElseIf gallalia_main.unidades = "US" Then
            txtres_804.AppendText("Beam reactions Ri [k]")
            txtres_804.AppendText(vbNewLine & vbNewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_804.AppendText("Beam reactions Ri [kN]")
            txtres_804.AppendText(vbNewLine & vbNewLine)
        Else
        End If

        ' Header line R1, R2, … with one entry per beam, each followed by a comma.
        For i = 1 To Me.grid1_804.Rows.Count - 2
            txtres_804.AppendText("R" & i & ", ")
        Next

        txtres_804.AppendText(vbNewLine)

        ' The reactions are printed in the unit of the loads, as computed.
        For i = 1 To Me.grid1_804.Rows.Count - 2
            If gallalia_main.unidades = "MKS" Then
                ' Three decimals with thousands separators; for example, 1234.5 becomes 1,234.500.
                txtres_804.AppendText(Format(lista1(i - 1), "###,###,##0.000") & ", ")
            ElseIf gallalia_main.unidades = "US" Then
                txtres_804.AppendText(Format(lista1(i - 1), "###,###,##0.000") & ", ")
            ElseIf gallalia_main.unidades = "SI" Then
                txtres_804.AppendText(Format(lista1(i - 1), "###,###,##0.000") & ", ")
            Else
            End If
        Next

        txtres_804.AppendText(vbNewLine & vbNewLine)

        If gallalia_main.unidades = "MKS" Then
            txtres_804.AppendText("Sum of reactions Ri [T] = " & Format(suma1, "###,###,##0.000"))
            txtres_804.AppendText(vbNewLine)
        ElseIf gallalia_main.unidades = "US" Then
            txtres_804.AppendText("Sum of reactions Ri [k] = " & Format(suma1, "###,###,##0.000"))
            txtres_804.AppendText(vbNewLine)
        ElseIf gallalia_main.unidades = "SI" Then
            txtres_804.AppendText("Sum of reactions Ri [kN] = " & Format(suma1, "###,###,##0.000"))
            txtres_804.AppendText(vbNewLine)
        Else
        End If

        txtres_804.AppendText(vbNewLine)
        txtres_804.AppendText(vbNewLine)

        txtres_804.SelectionFont = New Font(txtres_804.Font, FontStyle.Bold)
        txtres_804.AppendText("<<<Calculation note>>>")
        txtres_804.SelectionFont = New Font(txtres_804.Font, FontStyle.Regular)
        txtres_804.AppendText(vbNewLine & vbNewLine & vbNewLine)

        txtres_804.AppendText("Gallalia SDS - Tools " & gallalia_main.version & ", All rights reserved @ RENRETRO " & gallalia_main.version)
        txtres_804.AppendText(vbNewLine)
        txtres_804.AppendText("Design: Load distribution, Type: N/A, Code: N/A")
        txtres_804.AppendText(vbNewLine)
        txtres_804.AppendText("Description: N/A")
        txtres_804.AppendText(vbNewLine & vbNewLine)
        txtres_804.AppendText("Entry data")
        txtres_804.AppendText(vbNewLine & vbNewLine)

        txtres_804.AppendText("Dimensions")
        txtres_804.AppendText(vbNewLine)
        ' The note echoes the entries exactly as typed, in the user's units.
        txtres_804.AppendText(Label1.Text & " = " & Me.txta_804.Text & vbNewLine)
        txtres_804.AppendText(vbNewLine)

        ' Header row text is copied as it is, so its units follow the unit branch chosen at load.
        txtres_804.AppendText(Me.grid1_804(0, 0) & ", " & Me.grid1_804(0, 1) & ", " & Me.grid1_804(0, 2))
        txtres_804.AppendText(vbNewLine)

        For i = 1 To Me.grid1_804.Rows.Count - 2
            txtres_804.AppendText(Me.grid1_804(i, 0) & ", " & Me.grid1_804(i, 1) & ", " & Me.grid1_804(i, 2))
            txtres_804.AppendText(vbNewLine)
        Next

        txtres_804.AppendText(vbNewLine)
        txtres_804.AppendText("Loads")
        txtres_804.AppendText(vbNewLine & vbNewLine)

        txtres_804.AppendText(Me.grid2_804(0, 0) & ", " & Me.grid2_804(0, 1) & ", " & Me.grid2_804(0, 2))
        txtres_804.AppendText(vbNewLine)

        For i = 1 To Me.grid2_804.Rows.Count - 2
            txtres_804.AppendText(Me.grid2_804(i, 0) & ", " & Me.grid2_804(i, 1) & ", " & Me.grid2_804(i, 2))
            txtres_804.AppendText(vbNewLine)
        Next

        txtres_804.AppendText(vbNewLine)

        ' Only a run that reaches this point sets the status to Available, which the TextChanged
        ' and table handlers later turn to Obsolete.
        RibbonButton1.SmallImage = My.Resources.Resource1.results_green
        RibbonLabel1.Text = "Results: Available"

        Exit Sub
1:  MessageBox.Show("Data entry error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Sub
2:  MessageBox.Show("Program error, please report!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub
#End Region

#Region "Tabla 1"
    Private Sub Grid1_804_Click(sender As Object, e As EventArgs) Handles grid1_804.Click
        Clipboard.Clear()

        If Me.grid1_804.Selection.ContainsCol(1) Then
            selectrow1_804 = grid1_804.RowSel
            txtx_804.Text = grid1_804(grid1_804.RowSel, 1)
            txti_804.Text = grid1_804(grid1_804.RowSel, 2)
        Else
            txtx_804.Text = ""
            txti_804.Text = ""
        End If


    End Sub

    ''' <summary>
    ''' Fills the blank line at row n1_804 with a numbered beam, then adds a new blank line beneath,
    ''' so Rows.Count stays at data rows + 2.
    ''' </summary>
    Private Sub Btnadd_804_Click(sender As Object, e As EventArgs) Handles btnadd_804.Click
        On Error GoTo 1
        If Me.txtx_804.Text = "" Then
            Me.txtx_804.BackColor = Color.Red
            Exit Sub
        End If
        ' Implicit conversion from text; non-numeric input raises an error that is caught at label
        ' 1.
        Dim x As Double = Me.txtx_804.Text

        If x < 0 Then
            Me.txtx_804.BackColor = Color.GreenYellow
            Exit Sub
        End If

        Dim i As Double = 1

        grid1_804(n1_804, 0) = n1_804
        grid1_804(n1_804, 1) = x
        grid1_804(n1_804, 2) = i

        ' After adding, the selection points at the new blank line, so an edit right after this
        ' does nothing until a row is clicked.
        n1_804 = n1_804 + 1
        selectrow1_804 = n1_804

        Me.grid1_804.Rows.Add()
        Me.txtx_804.Text = ""
        Me.txti_804.Text = ""
        Me.txtx_804.Focus()

        Exit Sub
1:  MessageBox.Show("Data entry error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub

    ''' <summary>
    ''' With an empty X box, deletes the last beam; otherwise it deletes the selected row and shifts
    ''' the later rows up. Example with three beams (Rows.Count = 5) and row 2 selected: k = 2, the
    ''' loop runs once to copy row 3 into row 2, row 3 is blanked, and Rows.Count drops to 4.
    ''' </summary>
    Private Sub Btndel_804_Click(sender As Object, e As EventArgs) Handles btndel_804.Click
        If n1_804 = 1 Then
            MessageBox.Show("Error: table beginning!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            If Me.txtx_804.Text = "" Then
                grid1_804(n1_804 - 1, 0) = ""
                grid1_804(n1_804 - 1, 1) = ""
                grid1_804(n1_804 - 1, 2) = ""
            Else
                Dim i As Integer
                Dim j As Integer
                Dim k As Integer
                For i = 1 To Me.grid1_804.Rows.Count - 2
                    ' Jumps to label 1 with i on the selected row; if the selection is the blank
                    ' line, no data row matches and nothing is deleted.
                    If i = selectrow1_804 Then
                        GoTo 1
                    End If
                Next
                MessageBox.Show("Case does not exists!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
1:              grid1_804(i, 1) = ""
                grid1_804(i, 2) = ""

                j = i
                k = i
                For i = 1 To Me.grid1_804.Rows.Count - 2 - k
                    ' Only columns 1 and 2 move; the numbers in column 0 stay 1, 2, … so they
                    ' still run in order once the last row is blanked.
                    grid1_804(j, 1) = grid1_804(k + i, 1)
                    grid1_804(j, 2) = grid1_804(k + i, 2)
                    j = j + 1
                Next

                ' j now names the old last data row, whose values have been copied up by one.
                grid1_804(j, 0) = ""
                grid1_804(j, 1) = ""
                grid1_804(j, 2) = ""

            End If

            ' Both branches remove one data row, so the counter and the row count each drop by one
            ' and the selection returns to the blank line.
            n1_804 = n1_804 - 1
            selectrow1_804 = n1_804

            ' Removing the bottom row drops the old blank entry line; the blanked last data row
            ' becomes the new one.
            Me.grid1_804.Rows.Count = Me.grid1_804.Rows.Count - 1

            ' Only an Available result is marked Obsolete; Not available stays as it is.
            If Me.RibbonLabel1.Text = "Results: Available" Then
                RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
                RibbonLabel1.Text = "Results: Obsolete"
            Else
            End If

        End If

    End Sub

    ''' <summary>
    ''' Overwrites X, with I = 1, on the selected row; column 0 keeps its number.
    ''' </summary>
    Private Sub Btnedit_804_Click(sender As Object, e As EventArgs) Handles btnedit_804.Click
        On Error GoTo 1
        If Me.txtx_804.Text = "" Then
            Me.txtx_804.BackColor = Color.Red
            Exit Sub
        End If
        Dim x As Double = Me.txtx_804.Text

        If x < 0 Then
            Me.txtx_804.BackColor = Color.GreenYellow
            Exit Sub
        End If

        Dim i As Double = 1

        ' A selection on the blank entry line means no data row was picked, so nothing is written.
        If selectrow1_804 = n1_804 Then
            Exit Sub
        End If

        grid1_804(selectrow1_804, 1) = x
        grid1_804(selectrow1_804, 2) = i
        Me.txtx_804.Text = ""
        Me.txti_804.Text = ""
        Me.txtx_804.Focus()

        Exit Sub
1:  MessageBox.Show("Data entry error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Leaves only the header and one blank line, clears that line's cells, and resets the counter
    ''' and selection to row 1.
    ''' </summary>
    Private Sub Btnclt_804_Click(sender As Object, e As EventArgs) Handles btnclt_804.Click
        Me.grid1_804.Rows.Count = 2

        grid1_804(1, 0) = ""
        grid1_804(1, 1) = ""
        grid1_804(1, 2) = ""

        n1_804 = 1
        selectrow1_804 = n1_804

        If Me.RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If

    End Sub


#End Region

#Region "Tabla 2"
    ''' <summary>
    ''' Same selection rule as the beam grid: column 1 picks the row and fills the P and e boxes.
    ''' </summary>
    Private Sub Grid2_804_Click(sender As Object, e As EventArgs) Handles grid2_804.Click
        Clipboard.Clear()

        If Me.grid2_804.Selection.ContainsCol(1) Then
            selectrow2_804 = grid2_804.RowSel
            txtp_804.Text = grid2_804(grid2_804.RowSel, 1)
            txte_804.Text = grid2_804(grid2_804.RowSel, 2)
        Else
            txtp_804.Text = ""
            txte_804.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Adds a load. Both P and e are required and e must not be negative; P is stored as its
    ''' absolute value, so every load counts in the same direction in the reaction sum.
    ''' </summary>
    Private Sub Btnadd2_804_Click(sender As Object, e As EventArgs) Handles btnadd2_804.Click
        On Error GoTo 1
        If Me.txtp_804.Text = "" Then
            Me.txtp_804.BackColor = Color.Red
            Exit Sub
        End If
        Dim p As Double = Me.txtp_804.Text

        If Me.txte_804.Text = "" Then
            Me.txte_804.BackColor = Color.Red
            Exit Sub
        End If
        Dim ecc As Double = Me.txte_804.Text

        If ecc < 0 Then
            Me.txte_804.BackColor = Color.GreenYellow
            Exit Sub
        End If

        grid2_804(n2_804, 0) = n2_804
        grid2_804(n2_804, 1) = Math.Abs(p)
        grid2_804(n2_804, 2) = ecc

        n2_804 = n2_804 + 1
        selectrow2_804 = n2_804

        Me.grid2_804.Rows.Add()
        Me.txtp_804.Text = ""
        Me.txte_804.Text = ""
        Me.txtp_804.Focus()

        Exit Sub
1:  MessageBox.Show("Data entry error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub

    ''' <summary>
    ''' Same deletion as in the beam table, with an empty P box choosing removal of the last load.
    ''' </summary>
    Private Sub Btndel2_804_Click(sender As Object, e As EventArgs) Handles btndel2_804.Click
        If n2_804 = 1 Then
            MessageBox.Show("Error: table beginning!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            If Me.txtp_804.Text = "" Then
                grid2_804(n2_804 - 1, 0) = ""
                grid2_804(n2_804 - 1, 1) = ""
                grid2_804(n2_804 - 1, 2) = ""
            Else
                Dim i As Integer
                Dim j As Integer
                Dim k As Integer
                For i = 1 To Me.grid2_804.Rows.Count - 2
                    If i = selectrow2_804 Then
                        GoTo 1
                    End If
                Next
                MessageBox.Show("Case does not exists!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
1:              grid2_804(i, 1) = ""
                grid2_804(i, 2) = ""

                j = i
                k = i
                For i = 1 To Me.grid2_804.Rows.Count - 2 - k
                    grid2_804(j, 1) = grid2_804(k + i, 1)
                    grid2_804(j, 2) = grid2_804(k + i, 2)
                    j = j + 1
                Next

                grid2_804(j, 0) = ""
                grid2_804(j, 1) = ""
                grid2_804(j, 2) = ""

            End If

            n2_804 = n2_804 - 1
            selectrow2_804 = n2_804

            Me.grid2_804.Rows.Count = Me.grid2_804.Rows.Count - 1

            If Me.RibbonLabel1.Text = "Results: Available" Then
                RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
                RibbonLabel1.Text = "Results: Obsolete"
            Else
            End If
        End If

    End Sub

    ''' <summary>
    ''' Follows the same rules as adding a load: e must not be negative and P is stored as its
    ''' magnitude, and nothing is written when the selection is the blank line.
    ''' </summary>
    Private Sub Btnedit2_804_Click(sender As Object, e As EventArgs) Handles btnedit2_804.Click
        On Error GoTo 1
        If Txtp_804.Text = "" Then
            Txtp_804.BackColor = Color.Red
            Exit Sub
        End If
        Dim p As Double = Me.txtp_804.Text

        If Me.txte_804.Text = "" Then
            Me.txte_804.BackColor = Color.Red
            Exit Sub
        End If
        Dim ecc As Double = Me.txte_804.Text

        If ecc < 0 Then
            Me.txte_804.BackColor = Color.GreenYellow
            Exit Sub
        End If

        If selectrow2_804 = n2_804 Then
            Exit Sub
        End If

        grid2_804(selectrow2_804, 1) = Math.Abs(p)
        grid2_804(selectrow2_804, 2) = ecc

        Me.txtp_804.Text = ""
        Me.txte_804.Text = ""
        Me.txtp_804.Focus()
        Exit Sub
1:  MessageBox.Show("Data entry error!", "Gallalia " + gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub

    ''' <summary>
    ''' Resets the load grid to its header and one blank line, as the beam clear does.
    ''' </summary>
    Private Sub Btnclt2_804_Click(sender As Object, e As EventArgs) Handles btnclt2_804.Click
        Me.grid2_804.Rows.Count = 2

        grid2_804(1, 0) = ""
        grid2_804(1, 1) = ""
        grid2_804(1, 2) = ""

        n2_804 = 1
        selectrow2_804 = n2_804

        If Me.RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If

    End Sub


#End Region

#Region "Textchanged"
    ''' <summary>
    ''' Typing in an entry box turns it white again, undoing the red or yellow-green error mark, and
    ''' marks an Available result Obsolete since the inputs no longer match it.
    ''' </summary>
    Private Sub Txta_804_TextChanged(sender As Object, e As EventArgs) Handles txta_804.TextChanged
        txta_804.BackColor = Color.White
        If Me.RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txtx_804_TextChanged(sender As Object, e As EventArgs) Handles txtx_804.TextChanged
        txtx_804.BackColor = Color.White
        If Me.RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txti_804_TextChanged(sender As Object, e As EventArgs) Handles txti_804.TextChanged
        txti_804.BackColor = Color.White
        If Me.RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txtp_804_TextChanged(sender As Object, e As EventArgs) Handles txtp_804.TextChanged
        txtp_804.BackColor = Color.White
        If Me.RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

    Private Sub Txte_804_TextChanged(sender As Object, e As EventArgs) Handles txte_804.TextChanged
        txte_804.BackColor = Color.White
        If Me.RibbonLabel1.Text = "Results: Available" Then
            RibbonButton1.SmallImage = My.Resources.Resource1.results_yellow
            RibbonLabel1.Text = "Results: Obsolete"
        Else
        End If
    End Sub

#End Region

#Region "Statusbar"
    Private Sub RibbonButton2_Click(sender As System.Object, e As System.EventArgs) Handles RibbonButton2.Click
    End Sub

    ''' <summary>
    ''' Selects the whole results text and copies it to the clipboard.
    ''' </summary>
    Private Sub RibbonButton3_Click(sender As System.Object, e As System.EventArgs) Handles RibbonButton3.Click
        txtres_804.DeselectAll()
        txtres_804.Select(0, txtres_804.TextLength)
        txtres_804.Copy()
    End Sub
#End Region


End Class
