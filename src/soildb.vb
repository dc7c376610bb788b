' Keeps a table of soil properties in grid1: name, unit weight, friction angle, μ, cohesion and
' allowable stress. The table is loaded from and saved to a tab-separated Resources\Soil.dbf under
' the startup path. Load fills the grid, and a click on the name column copies a row into the text
' boxes. Add, Edit and Delete then validate or look up by those boxes and change the grid in
' place; nothing reaches disk until Save. All handlers keep row 0 as the header, rows 1 to
' Rows.Count-2 as soils and a blank last row, with n1 pointing at that blank row. Unit captions
' follow gallalia_main.unidades, but stored values are not converted.
Imports System.IO

Public Class soildb

    ''' <summary>
    ''' Index of the trailing blank row where the next soil is written, equal to the soil count plus
    ''' one; Load, Add, Delete and Clear keep it equal to grid1.Rows.Count - 1.
    ''' </summary>
    Public n1 As Integer
    ''' <summary>
    ''' Public; set to n1 after each change to the table, or to the clicked row in Grid1_Click, and
    ''' not read elsewhere in this class.
    ''' </summary>
    Public selectrow1 As Integer

    Private Sub Soildb_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim themes() As String = C1.Win.C1Themes.C1ThemeController.GetThemes
        ' gallalia_main.tema is used as an index into the list returned by GetThemes.
        Dim TemaA$ = themes(gallalia_main.tema)
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(grid1, C1.Win.C1Themes.C1ThemeController.GetThemeByName(TemaA$, False))

        n1 = 1
        selectrow1 = n1

        ' MKS captions are written first as the default; the US and SI branches overwrite the
        ' weight, cohesion and stress captions and labels, while MKS or any other value keeps
        ' these.
        grid1.Item(0, 0) = "#"
        grid1.Item(0, 1) = "Name"
        grid1.Item(0, 2) = "γs [T/m3]"
        grid1.Item(0, 3) = "φ [⁰]"
        grid1.Item(0, 4) = "μ"
        grid1.Item(0, 5) = "c [T/m2]"
        grid1.Item(0, 6) = "σa [T/m2]"


        If gallalia_main.unidades = "MKS" Then


        ElseIf gallalia_main.unidades = "US" Then

            grid1.Item(0, 0) = "#"
            grid1.Item(0, 1) = "Name"
            grid1.Item(0, 2) = "γs [k/ft3]"
            grid1.Item(0, 3) = "φ [⁰]"
            grid1.Item(0, 4) = "μ"
            grid1.Item(0, 5) = "c [k/ft2]"
            grid1.Item(0, 6) = "σa [k/ft2]"

            Label2.Text = "γs [k/ft3]"
            Label5.Text = "c [k/ft2]"
            Label6.Text = "σa [k/ft2]"

        ElseIf gallalia_main.unidades = "SI" Then

            grid1.Item(0, 0) = "#"
            grid1.Item(0, 1) = "Name"
            grid1.Item(0, 2) = "γs [kN/m3]"
            grid1.Item(0, 3) = "φ [⁰]"
            grid1.Item(0, 4) = "μ"
            grid1.Item(0, 5) = "c [kN/m2]"
            grid1.Item(0, 6) = "σa [kN/m2]"

            Label2.Text = "γs [kN/m3]"
            Label5.Text = "c [kN/m2]"
            Label6.Text = "σa [kN/m2]"

        Else

        End If

        ' The same path is written by Btnsave_Click, so a saved table is what the next Load reads.
        Dim arc As String = Application.StartupPath & "\Resources\Soil.dbf"

        ' From here any runtime error, such as a missing or unreadable file, jumps to L1, which
        ' reports it and leaves one blank data row.
        On Error GoTo L1
        Dim reader As StreamReader = New StreamReader(arc)

        ' Starts with the header plus one blank row; each accepted line below adds a row, so one
        ' blank row always trails the data.
        grid1.Rows.Count = 2
        grid1.Item(1, 0) = ""
        grid1.Item(1, 1) = ""
        grid1.Item(1, 2) = ""
        grid1.Item(1, 3) = ""
        grid1.Item(1, 4) = ""
        grid1.Item(1, 5) = ""
        grid1.Item(1, 6) = ""

        Dim arc1 As String = reader.ReadToEnd
        reader.Close()

        Dim columna As String()
        Dim total As Integer
        Dim totalcol As Integer
        Dim j2 As Integer
        Dim tabla3 As String()


        ' Windows CRLF first becomes LFLF and then collapses to one LF, so "a\r\nb\r\n" splits
        ' into "a", "b" and a final empty string.
        arc1 = Replace(arc1, vbCr, vbLf)
        arc1 = Replace(arc1, vbLf + vbLf, vbLf)
        tabla3 = Split(arc1, vbLf)

        j2 = 1
        n1 = 1

        For total = 1 To UBound(tabla3) + 1
            ' Field totalcol of the line goes to grid column totalcol+1, leaving column 0 for the
            ' sequence number.
            columna = Split(tabla3(total - 1), vbTab)
            For totalcol = 0 To UBound(columna)
                ' An empty field abandons the line without advancing n1 or j2, so that row is
                ' reused by the next line; blank lines, including the empty one after the final
                ' line break, are dropped this way.
                If columna(totalcol) = "" Then
                    GoTo 20
                Else
                    grid1.Item(n1, totalcol + 1) = columna(totalcol)
                    ' Column 0 is a 1-based sequence number that the file does not hold; j2 and n1
                    ' advance together, so it matches the row index.
                    grid1.Item(n1, 0) = j2
                End If
            Next
            j2 = j2 + 1
            n1 = n1 + 1
            grid1.Rows.Count = grid1.Rows.Count + 1
20:
        Next
        ' n1 now indexes the trailing blank row, one past the last loaded soil.
        selectrow1 = n1

        Exit Sub

' The grid is reset to a single blank data row here; n1 keeps whatever value it had reached.
L1:     MessageBox.Show("Program error, please report!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        grid1.Rows.Count = 2
        grid1.Item(1, 0) = ""
        grid1.Item(1, 1) = ""
        grid1.Item(1, 2) = ""
        grid1.Item(1, 3) = ""
        grid1.Item(1, 4) = ""
        grid1.Item(1, 5) = ""
        grid1.Item(1, 6) = ""

    End Sub

    ''' <summary>
    ''' A selection that includes column 1 loads that row into the text boxes, so Edit and Delete
    ''' can find the soil by name; any other selection clears the boxes.
    ''' </summary>
    Private Sub Grid1_Click(sender As Object, e As EventArgs) Handles grid1.Click
        Clipboard.Clear()

        If grid1.Selection.ContainsCol(1) Then
            grid1.ShowCellLabels = True
            selectrow1 = grid1.RowSel
            txtnombre.Text = grid1.Item(grid1.RowSel, 1)
            txtgammas.Text = grid1.Item(grid1.RowSel, 2)
            txtangulophi.Text = grid1.Item(grid1.RowSel, 3)
            txtmu.Text = grid1.Item(grid1.RowSel, 4)
            txtcohesion.Text = grid1.Item(grid1.RowSel, 5)
            txtsigmaa.Text = grid1.Item(grid1.RowSel, 6)
        Else
            grid1.ShowCellLabels = False
            txtnombre.Text = ""
            txtgammas.Text = ""
            txtangulophi.Text = ""
            txtmu.Text = ""
            txtcohesion.Text = ""
            txtsigmaa.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Checks the six boxes in order and stops at the first problem. An empty box turns red and a
    ''' negative number turns green-yellow. Text that CDbl cannot parse jumps to L0. The box's
    ''' TextChanged handler restores white once the user types.
    ''' </summary>
    Private Sub Btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click
        On Error GoTo L0

        Dim secdb1 As String
        Dim gammas1 As Double
        Dim angulophi1 As Double
        Dim mu1 As Double
        Dim c1 As Double
        Dim sigmaa1 As Double
        Dim k As Integer

        If txtnombre.Text = "" Then
            txtnombre.BackColor = Color.Red
            Exit Sub
        End If

        secdb1 = txtnombre.Text

        If txtgammas.Text = "" Then
            txtgammas.BackColor = Color.Red
            Exit Sub
        End If

        gammas1 = CDbl(txtgammas.Text)

        If gammas1 < 0 Then
            txtgammas.BackColor = Color.GreenYellow
            Exit Sub
        End If

        If txtangulophi.Text = "" Then
            txtangulophi.BackColor = Color.Red
            Exit Sub
        End If

        angulophi1 = CDbl(txtangulophi.Text)

        If angulophi1 < 0 Then
            txtangulophi.BackColor = Color.GreenYellow
            Exit Sub
        End If


        If txtmu.Text = "" Then
            txtmu.BackColor = Color.Red
            Exit Sub
        End If

        mu1 = CDbl(txtmu.Text)

        If mu1 < 0 Then
            txtmu.BackColor = Color.GreenYellow
            Exit Sub
        End If

        If txtcohesion.Text = "" Then
            txtcohesion.BackColor = Color.Red
            Exit Sub
        End If

        c1 = CDbl(txtcohesion.Text)

        If c1 < 0 Then
            txtcohesion.BackColor = Color.GreenYellow
            Exit Sub
        End If

        If txtsigmaa.Text = "" Then
            txtsigmaa.BackColor = Color.Red
            Exit Sub
        End If

        sigmaa1 = CDbl(txtsigmaa.Text)

        If sigmaa1 < 0 Then
            txtsigmaa.BackColor = Color.GreenYellow
            Exit Sub
        End If

        ' Names must be unique, compared exactly against rows 1 to Rows.Count-2, because Edit and
        ' Delete find a soil by its name.
        For k = 1 To grid1.Rows.Count - 2

            If txtnombre.Text = grid1.Item(k, 1) Then
                MessageBox.Show("Soil already exists!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next

        ' Writes into the blank row n1 and then appends a new blank row. For example, with 3 soils
        ' Rows.Count is 5 and n1 is 4; afterwards row 4 holds the soil, n1 is 5 and Rows.Count is
        ' 6.
        grid1.Item(n1, 0) = n1
        grid1.Item(n1, 1) = secdb1
        grid1.Item(n1, 2) = gammas1
        grid1.Item(n1, 3) = angulophi1
        grid1.Item(n1, 4) = mu1
        grid1.Item(n1, 5) = c1
        grid1.Item(n1, 6) = sigmaa1
        n1 = n1 + 1
        selectrow1 = n1

        grid1.Rows.Add()

        ' Clearing the boxes also fires their TextChanged handlers, which reset the background
        ' colors.
        txtnombre.Text = ""
        txtgammas.Text = ""
        txtangulophi.Text = ""
        txtmu.Text = ""
        txtcohesion.Text = ""
        txtsigmaa.Text = ""

        txtnombre.Focus()
        Exit Sub

L0:     MessageBox.Show("Data entry error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub

    ''' <summary>
    ''' Removes the soil named in txtnombre, or the last soil when the box is empty, shifting later
    ''' rows up so the data stays contiguous above one blank row.
    ''' </summary>
    Private Sub Btndel_Click(sender As Object, e As EventArgs) Handles btndel.Click

        Dim i2 As Integer
        Dim j2 As Integer
        Dim k2 As Integer
        Dim n2 As Integer


        ' An n1 of 1 means there are no soil rows to remove.
        If n1 = 1 Then
            MessageBox.Show("Error: table beginning!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' With no name given, the last soil (row n1-1) is blanked and L0 drops one row.
        If txtnombre.Text = "" Then
            grid1.Item(n1 - 1, 0) = ""
            grid1.Item(n1 - 1, 1) = ""
            grid1.Item(n1 - 1, 2) = ""
            grid1.Item(n1 - 1, 3) = ""
            grid1.Item(n1 - 1, 4) = ""
            grid1.Item(n1 - 1, 5) = ""
            grid1.Item(n1 - 1, 6) = ""

            GoTo L0
        End If

        ' If no row matches, the loop ends with k2 = Rows.Count-1, which the next test detects.
        For k2 = 1 To grid1.Rows.Count - 2
            If txtnombre.Text = grid1.Item(k2, 1) Then
                Exit For
            End If
        Next

        If k2 > grid1.Rows.Count - 2 Then
            MessageBox.Show("Soil not found!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        grid1.Item(k2, 1) = ""
        grid1.Item(k2, 2) = ""
        grid1.Item(k2, 3) = ""
        grid1.Item(k2, 4) = ""
        grid1.Item(k2, 5) = ""
        grid1.Item(k2, 6) = ""


        i2 = k2
        j2 = k2

        ' Shifts columns 1-6 of each later row up one place; column 0 keeps its numbers, so they
        ' stay contiguous. For example, with 4 soils (Rows.Count 6) and a match at row 2, n2 is 2,
        ' rows 3 and 4 move to 2 and 3, and i2 ends at 4.
        n2 = grid1.Rows.Count - 2 - j2
        For k2 = 1 To n2
            grid1.Item(i2, 1) = grid1.Item(j2 + k2, 1)
            grid1.Item(i2, 2) = grid1.Item(j2 + k2, 2)
            grid1.Item(i2, 3) = grid1.Item(j2 + k2, 3)
            grid1.Item(i2, 4) = grid1.Item(j2 + k2, 4)
            grid1.Item(i2, 5) = grid1.Item(j2 + k2, 5)
            grid1.Item(i2, 6) = grid1.Item(j2 + k2, 6)
            i2 = i2 + 1
        Next

        ' i2 is now the last soil row, whose data has moved up, so it is blanked before the row
        ' count drops.
        grid1.Item(i2, 0) = ""
        grid1.Item(i2, 1) = ""
        grid1.Item(i2, 2) = ""
        grid1.Item(i2, 3) = ""
        grid1.Item(i2, 4) = ""
        grid1.Item(i2, 5) = ""
        grid1.Item(i2, 6) = ""

' Both paths remove one row, so n1 again indexes the trailing blank row.
L0:     n1 = n1 - 1
        selectrow1 = n1

        grid1.Rows.Count = grid1.Rows.Count - 1

    End Sub

    ''' <summary>
    ''' Uses the same validation as Add, but the name picks the row to overwrite, so a soil cannot
    ''' be renamed here; only its five numeric values change.
    ''' </summary>
    Private Sub Btnedit_Click(sender As Object, e As EventArgs) Handles btnedit.Click
        On Error GoTo L1

        Dim k As Integer
        Dim secdb1 As String
        Dim gammas1 As Double
        Dim angulophi1 As Double
        Dim mu1 As Double
        Dim c1 As Double
        Dim sigmaa1 As Double

        If txtnombre.Text = "" Then
            txtnombre.BackColor = Color.Red
            Exit Sub
        End If
        secdb1 = txtnombre.Text

        If txtgammas.Text = "" Then
            txtgammas.BackColor = Color.Red
            Exit Sub
        End If

        gammas1 = CDbl(txtgammas.Text)

        If gammas1 < 0 Then
            txtgammas.BackColor = Color.GreenYellow
            Exit Sub
        End If

        If txtangulophi.Text = "" Then
            txtangulophi.BackColor = Color.Red
            Exit Sub
        End If

        angulophi1 = CDbl(txtangulophi.Text)

        If angulophi1 < 0 Then
            txtangulophi.BackColor = Color.GreenYellow
            Exit Sub
        End If


        If txtmu.Text = "" Then
            txtmu.BackColor = Color.Red
            Exit Sub
        End If

        mu1 = CDbl(txtmu.Text)

        If mu1 < 0 Then
            txtmu.BackColor = Color.GreenYellow
            Exit Sub
        End If

        If txtcohesion.Text = "" Then
            txtcohesion.BackColor = Color.Red
            Exit Sub
        End If

        c1 = CDbl(txtcohesion.Text)

        If c1 < 0 Then
            txtcohesion.BackColor = Color.GreenYellow
            Exit Sub
        End If

        If txtsigmaa.Text = "" Then
            txtsigmaa.BackColor = Color.Red
            Exit Sub
        End If

        sigmaa1 = CDbl(txtsigmaa.Text)

        If sigmaa1 < 0 Then
            txtsigmaa.BackColor = Color.GreenYellow
            Exit Sub
        End If


        ' Leaving the loop with GoTo keeps k at the matching row for L0.
        For k = 1 To grid1.Rows.Count - 2
            If txtnombre.Text = grid1.Item(k, 1) Then
                GoTo L0
            End If
        Next

        MessageBox.Show("Soil not found!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Sub

L0:     grid1.Item(k, 1) = secdb1
        grid1.Item(k, 2) = gammas1
        grid1.Item(k, 3) = angulophi1
        grid1.Item(k, 4) = mu1
        grid1.Item(k, 5) = c1
        grid1.Item(k, 6) = sigmaa1

        txtnombre.Text = ""
        txtgammas.Text = ""
        txtangulophi.Text = ""
        txtmu.Text = ""
        txtcohesion.Text = ""
        txtsigmaa.Text = ""

        txtnombre.Focus()

        Exit Sub
L1:     MessageBox.Show("Data entry error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub

    ''' <summary>
    ''' Reduces the grid to a header and one blank row; Soil.dbf is unchanged until Save.
    ''' </summary>
    Private Sub Btnclt_Click(sender As Object, e As EventArgs) Handles btnclt.Click


        grid1.Rows.Count = 2

        grid1.Item(1, 0) = ""
        grid1.Item(1, 1) = ""
        grid1.Item(1, 2) = ""
        grid1.Item(1, 3) = ""
        grid1.Item(1, 4) = ""
        grid1.Item(1, 5) = ""
        grid1.Item(1, 6) = ""

        n1 = 1
        selectrow1 = n1

    End Sub

    Private Sub Btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Dim archivo2 As StreamWriter
        Dim arc As String
        Dim contar As Integer
        Dim lista As String
        Dim n2 As Integer


        n2 = grid1.Rows.Count - 2

        ' With no soils the method returns before opening the file, so saving a cleared table
        ' leaves the existing Soil.dbf in place.
        If n2 = 0 Then
            Exit Sub
        End If


        arc = Application.StartupPath & "\Resources\Soil.dbf"
        On Error GoTo L0
        ' A StreamWriter opened on a path replaces the file's contents; failures opening or
        ' writing go to L0.
        archivo2 = New StreamWriter(arc)
        lista = ""

        ' Each soil becomes one line of six tab-separated fields ending in CRLF, the layout Load
        ' parses; column 0 is not written and is renumbered on load.
        For contar = 1 To grid1.Rows.Count - 2
            lista = lista & grid1.Item(contar, 1) & vbTab
            lista = lista & grid1.Item(contar, 2) & vbTab
            lista = lista & grid1.Item(contar, 3) & vbTab
            lista = lista & grid1.Item(contar, 4) & vbTab
            lista = lista & grid1.Item(contar, 5) & vbTab
            lista = lista & grid1.Item(contar, 6) & vbCrLf
        Next

        archivo2.Write(lista)
        archivo2.Close()

        MessageBox.Show("Data successfully saved!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Exit Sub
L0:     MessageBox.Show("File error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub

    ''' <summary>
    ''' Each TextChanged handler restores the white background after validation marked the box red
    ''' or green-yellow.
    ''' </summary>
    Private Sub Txtnombre_TextChanged(sender As Object, e As EventArgs) Handles txtnombre.TextChanged

        txtnombre.BackColor = Color.White

    End Sub

    Private Sub Txtgammas_TextChanged(sender As Object, e As EventArgs) Handles txtgammas.TextChanged

        txtgammas.BackColor = Color.White

    End Sub

    Private Sub Txtangulophi_TextChanged(sender As Object, e As EventArgs) Handles txtangulophi.TextChanged

        txtangulophi.BackColor = Color.White

    End Sub

    Private Sub Txtmu_TextChanged(sender As Object, e As EventArgs) Handles txtmu.TextChanged

        txtmu.BackColor = Color.White

    End Sub


    Private Sub Txtcohesion_TextChanged(sender As Object, e As EventArgs) Handles txtcohesion.TextChanged

        txtcohesion.BackColor = Color.White

    End Sub

    Private Sub Txtsigmaa_TextChanged(sender As Object, e As EventArgs) Handles txtsigmaa.TextChanged

        txtsigmaa.BackColor = Color.White

    End Sub
End Class
