' Edits vehicle load layouts kept in two tab-separated text files under the Resources folder: one
' for the symmetric type (combo index 0) and one for the arbitrary type (index 1). The type
' handler picks the file, sets the grid headers and fills the vehicle list. The vehicle handler
' loads the chosen vehicle's rows into the grid and plots them, while add, edit, delete and the
' string generator change the grid directly. Save and delete rebuild the whole file from its lines
' and then rerun the type handler, and the export writes the current type's file as XML. The grid
' handlers share n1_805 and selectrow1_805, and the two series fields are recreated on every chart
' reset.
Imports System.IO
Imports System.Math
Imports C1.Win.C1Themes
Imports C1.Win.C1Ribbon
Imports C1.Win.C1Chart

Public Class movilD_805
    ''' <summary>
    ''' Index of the blank row after the last data row. Data sits in rows 1 to n1_805 - 1 under
    ''' header row 0, and the handlers keep Rows.Count equal to n1_805 + 1. Each handler that adds a
    ''' row writes at this index, increments it and adds a grid row. Delete decrements it and drops
    ''' the last row. A value of 1 means the grid holds no data.
    ''' </summary>
    Public n1_805 As Integer              ' numero de filas del grid de cargas
    ''' <summary>
    ''' Row that edit and delete act on. The grid click sets it. Any add, delete, load or reset puts
    ''' it back to n1_805, the blank row. Edit then does nothing, and delete reports that the case
    ''' does not exist, until the user clicks a data row.
    ''' </summary>
    Public selectrow1_805 As Integer      ' fila seleccionada
    ''' <summary>
    ''' Series in chart group 1, drawn as an area. Only the symmetric branch of the vehicle handler
    ''' fills it, with the five-point closed outline around the loads. Each chart reset clears the
    ''' series list and assigns a new series here, so a reference kept from before a reset no longer
    ''' belongs to the chart.
    ''' </summary>
    Public ds1_805 As ChartDataSeries     ' series de datos de las cargas viento
    ''' <summary>
    ''' Series in chart group 0, drawn as an XY plot with box markers and no line. The vehicle
    ''' handler fills it with the load positions of either type.
    ''' </summary>
    Public ds2_805 As ChartDataSeries     ' series de datos de las cargas sismicas

    '----------------------------------------------------------------------------------------
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub MovilD_805_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Eventos que se inician al cargar el formulario
        Dim themes As String() = C1ThemeController.GetThemes()                                                      ' leemos los temas del control  
        ' gallalia_main.tema must be a valid index into the list returned by GetThemes.
        Dim str As String = themes(gallalia_main.tema)                                                                   ' toma tema seleccionado
        ' Only the tab control, the grid and the status bar get the theme chosen from the main
        ' form's list. The theme is looked up by name once for each control.
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(tabdatos_805, C1.Win.C1Themes.C1ThemeController.GetThemeByName(str, False))
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(grid1_805, C1.Win.C1Themes.C1ThemeController.GetThemeByName(str, False))
        C1.Win.C1Themes.C1ThemeController.ApplyThemeToObject(C1StatusBar1, C1.Win.C1Themes.C1ThemeController.GetThemeByName(str, False))
        ' Marks the grid as holding no data rows. The type handler raised below also resets the
        ' grid to a header plus one blank row and sets this same value.
        n1_805 = 1                                                                                                  ' fila incial del grid cargas 
        selectrow1_805 = n1_805                                                                                     ' fila inicial seleccionada
        chart1_805.Footer.Visible = False                                                                           ' no muestra etiqueta en footer
        ' Group 0 holds the load points (ds2_805) and group 1 the outline (ds1_805). Clearing both
        ' lists and then adding one new series to each leaves exactly one series per group, which
        ' the later handlers fill through these two fields.
        chart1_805.ChartGroups(0).ChartData.SeriesList.Clear()                                                      ' borra series de datos
        chart1_805.ChartGroups(1).ChartData.SeriesList.Clear()
        ds1_805 = chart1_805.ChartGroups(1).ChartData.SeriesList.AddNewSeries()                                     ' crea serie de datos
        ds2_805 = chart1_805.ChartGroups(0).ChartData.SeriesList.AddNewSeries()                                     ' crea serie de datos
        chart1_805.ChartArea.AxisX.Text = "X [m]"                                                                   ' ejes coord. y título
        chart1_805.ChartArea.AxisY.Text = "Y [m]"
        chart1_805.ChartArea.AxisY2.Visible = False
        ' Assigning index 0 raises the type handler when the index actually changes. That handler
        ' writes the grid headers, disables the Fx and Fy boxes, reloads the symmetric vehicle
        ' names and resets the chart series again.
        combotipo_805.SelectedIndex = 0                                                                             ' Tipo por defecto (simétrica)
        ' This needs the vehicle list already filled; with no vehicle in the file the list stays
        ' empty. If this changes the index, the vehicle handler runs and loads and plots the first
        ' vehicle.
        If combovehiculo_805.Items.Count > 0 Then combovehiculo_805.SelectedIndex = 0
        ' The three force-string boxes start disabled, and only their check boxes enable them. The
        ' calculate button and the two ribbon buttons are disabled here, and the results label
        ' reads N/A.
        txtfxstr_805.Enabled = False
        txtfystr_805.Enabled = False
        txtfzstr_805.Enabled = False
        btncalc_805.Enabled = False
        RibbonButton1.Enabled = False
        RibbonLabel1.Text = "Results: N/A"
        RibbonButton2.Enabled = False
        RibbonButton3.Enabled = False
        ' The MKS branch only sets the status label, because the type handler already wrote the
        ' MKS headers. The US and SI branches rewrite the axis titles and the grid headers using
        ' the symmetric column layout, which matches the type just selected. Any other unit string
        ' keeps the metre axis titles set above.
        If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
            RibbonLabel2.Text = "MKS"
        ElseIf gallalia_main.unidades = "US" Then
            RibbonLabel2.Text = "US"
            chart1_805.ChartArea.AxisX.Text = "X [ft]"
            chart1_805.ChartArea.AxisY.Text = "Y [ft]"
            grid1_805(0, 0) = "#"
            grid1_805(0, 1) = "F [k]"
            grid1_805(0, 2) = "X [ft]"
            grid1_805(0, 3) = "S [ft]"
            grid1_805(0, 4) = "N/A"
            grid1_805(0, 5) = "N/A"
            Label8.Text = "Limits [ft]"
        ElseIf gallalia_main.unidades = "SI" Then
            RibbonLabel2.Text = "SI"
            chart1_805.ChartArea.AxisX.Text = "X [m]"
            chart1_805.ChartArea.AxisY.Text = "Y [m]"
            grid1_805(0, 0) = "#"
            grid1_805(0, 1) = "F [kN]"
            grid1_805(0, 2) = "X [m]"
            grid1_805(0, 3) = "S [m]"
            grid1_805(0, 4) = "N/A"
            grid1_805(0, 5) = "N/A"
            Label8.Text = "Limits [m]"

        Else
        End If
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Btncalc_805_Click(sender As System.Object, e As System.EventArgs) Handles btncalc_805.Click
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Grid1_805_Click(sender As System.Object, e As System.EventArgs) Handles grid1_805.Click
        ' seleccion de líneas del grid
        Clipboard.Clear()                                                                                           ' limpia buffer de salida
        ' A click counts as picking a row only when the selection includes column 1. A click that
        ' selects only the number column or another data column clears the boxes instead and
        ' leaves selectrow1_805 as it was.
        If grid1_805.Selection.ContainsCol(1) Then                                                                  ' click sobre el grid
            ' Any clicked row is accepted here, including the trailing blank row. Edit and delete
            ' check the value later.
            selectrow1_805 = grid1_805.RowSel                                                                      ' linea seleccionada
            ' Copies the row back into the entry boxes using the same column layout that add and
            ' edit write. Symmetric rows hold F, X and S in columns 1 to 3, shown in the Fz, X and
            ' Y boxes. Arbitrary rows hold Fx, Fy, Fz, X and Y in columns 1 to 5.
            If combotipo_805.SelectedIndex = 0 Then
                txtfz_805.Text = grid1_805(grid1_805.RowSel, 1)                                                         ' Carga puntual (F)
                txtx_805.Text = grid1_805(grid1_805.RowSel, 2)                                                          ' Linea de carga (S)
                txty_805.Text = grid1_805(grid1_805.RowSel, 3)
            Else

                txtfx_805.Text = grid1_805(grid1_805.RowSel, 1)                                                         ' Carga puntual (F)
                txtfy_805.Text = grid1_805(grid1_805.RowSel, 2)
                txtfz_805.Text = grid1_805(grid1_805.RowSel, 3)
                txtx_805.Text = grid1_805(grid1_805.RowSel, 4)                                                          ' Linea de carga (S)
                txty_805.Text = grid1_805(grid1_805.RowSel, 5)

            End If
        Else
            txtfx_805.Text = ""                                                                                         ' blanquea  campos
            txtfy_805.Text = ""
            txtfz_805.Text = ""
            txtx_805.Text = ""
            txty_805.Text = ""
        End If
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Btnadd_805_Click(sender As System.Object, e As System.EventArgs) Handles btnadd_805.Click
        ' añade elemento al grid de cargas
        Dim fx, fy, fz, x, y As Double
        ' Any conversion failure from here on, such as CDbl on text that is not a number, jumps to
        ' the message at error_datos. The grid stays unchanged, because it is written only after
        ' every check has passed.
        On Error GoTo error_datos                                                                                   ' salto a error

        ' Symmetric loads use only Fz, X and Y, so Fx and Fy are read only for the arbitrary type
        ' and stay 0 otherwise. An empty box is painted red and ends the handler. The TextChanged
        ' handlers turn it white again as soon as the user types.
        If combotipo_805.SelectedIndex = 0 Then                                                                     ' tema fuerza horizontal vacío
        Else
            If txtfx_805.Text = "" Then                                                                                 ' tema fuerza  vacío
                txtfx_805.BackColor = Color.Red                                                                        ' pone cuadro de texto en rojo
                Exit Sub                                                                                                ' sale del proceso
            Else
                fx = CDbl(txtfx_805.Text)
            End If
            If txtfy_805.Text = "" Then                                                                                 ' tema fuerza  vacío
                txtfy_805.BackColor = Color.Red                                                                        ' pone cuadro de texto en rojo
                Exit Sub                                                                                                ' sale del proceso
            Else
                fy = CDbl(txtfy_805.Text)
            End If
        End If
        ' For the symmetric type a negative force is rejected and its box painted yellow-green.
        ' The arbitrary type accepts Fz of either sign.
        If combotipo_805.SelectedIndex = 0 Then                                                                     ' tema fuerza vacío
            If txtfz_805.Text = "" Then                                                                                 ' tema fuerza  vacío
                txtfz_805.BackColor = Color.Red                                                                        ' pone cuadro de texto en rojo
                Exit Sub                                                                                                ' sale del proceso
            Else
                fz = CDbl(txtfz_805.Text)
                If fz < 0 Then
                    txtfz_805.BackColor = Color.GreenYellow                                                             ' pone cuadro de texto en amarillo
                    Exit Sub
                End If
            End If
        Else
            If txtfz_805.Text = "" Then                                                                                 ' tema fuerza  vacío
                txtfz_805.BackColor = Color.Red                                                                        ' pone cuadro de texto en rojo
                Exit Sub                                                                                                ' sale del proceso
            Else
                fz = CDbl(txtfz_805.Text)
            End If
        End If
        If txtx_805.Text = "" Then                                                                                  ' tema x vacío 
            txtx_805.BackColor = Color.Red                                                                         ' pone cuadro de texto en rojo
            Exit Sub                                                                                                ' sale del proceso
        Else
            x = CDbl(txtx_805.Text)
        End If
        ' The same sign rule holds for the second coordinate. The symmetric type needs a
        ' non-negative value for the S column, while arbitrary loads may have any Y.
        If combotipo_805.SelectedIndex = 0 Then                                                                     ' tema fuerza vacío
            If txty_805.Text = "" Then                                                                                  ' tema x vacío 
                txty_805.BackColor = Color.Red                                                                         ' pone cuadro de texto en rojo
                Exit Sub                                                                                                ' sale del proceso
            Else
                y = CDbl(txty_805.Text)
                If y < 0 Then
                    txty_805.BackColor = Color.GreenYellow
                    Exit Sub
                End If
            End If
        Else
            If txty_805.Text = "" Then                                                                                  ' tema x vacío 
                txty_805.BackColor = Color.Red                                                                         ' pone cuadro de texto en rojo
                Exit Sub                                                                                                ' sale del proceso
            Else
                y = CDbl(txty_805.Text)
            End If

        End If
        ' Writes into the blank row at n1_805, and the number in column 0 is that row index. For
        ' example, with two loads already present n1_805 is 3, so the new load goes to row 3 and
        ' gets number 3.
        grid1_805(n1_805, 0) = n1_805
        If combotipo_805.SelectedIndex = 0 Then                                                                     ' carga rectangular
            grid1_805(n1_805, 1) = fz
            grid1_805(n1_805, 2) = x
            grid1_805(n1_805, 3) = y
        Else                                                                                                        ' carga viento
            grid1_805(n1_805, 1) = fx
            grid1_805(n1_805, 2) = fy
            grid1_805(n1_805, 3) = fz
            grid1_805(n1_805, 4) = x
            grid1_805(n1_805, 5) = y
        End If
        ' Keeps Rows.Count equal to n1_805 + 1. Continuing the example, n1_805 goes from 3 to 4
        ' and the grid gains a new blank row 4. selectrow1_805 then points at that blank row, so
        ' an edit does nothing until a row is clicked.
        n1_805 = n1_805 + 1                                                                                         ' incrementa el valor del ultimo punto
        selectrow1_805 = n1_805                                                                                     ' fila seleccionada
        grid1_805.Rows.Add()                                                                                        ' crea una nueva fila en el grid
        ' Clearing the boxes raises their TextChanged handlers, which reset the background colour.
        ' Focus then moves to the first box the current type uses.
        txtfx_805.Text = ""                                                                                         ' borra txt
        txtfy_805.Text = ""                                                                                         ' borra txt
        txtfz_805.Text = ""                                                                                         ' borra txt
        txtx_805.Text = ""                                                                                          ' borra txt
        txty_805.Text = ""                                                                                          ' borra txt
        If combotipo_805.SelectedIndex = 0 Then                                                                     ' pasa foco al control
            txtfz_805.Focus()
        Else
            txtfx_805.Focus()
        End If
        ' Exit Sub keeps the success path from running into the error label below.
        Exit Sub
error_datos:
        MessageBox.Show("Data entry error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Warning)    ' en caso de error pone mensaje
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Btndel_805_Click(sender As System.Object, e As System.EventArgs) Handles btndel_805.Click
        ' Borra elemento del grid de cargas
        Dim inc As Integer                                                                                          ' variables de trabajo
        Dim h1, h2 As Integer
        ' With n1_805 = 1 the grid has no data row, so there is nothing to remove.
        If n1_805 = 1 Then
            MessageBox.Show("Error: table beginning!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The first entry box decides the mode: Fz for the symmetric type, Fx for the arbitrary
        ' type. If it is empty, the last data row at n1_805 - 1 is dropped. If it holds any text,
        ' the row at selectrow1_805 is removed and the rows after it move up. Only emptiness is
        ' tested, never the value.
        If combotipo_805.SelectedIndex = 0 Then
            If txtfz_805.Text = "" Then                                                                                 ' Caso borrar fila de la tabla
                grid1_805(n1_805 - 1, 0) = ""                                                                         ' primer punto (punto fuerza=0)
                grid1_805(n1_805 - 1, 1) = ""
                grid1_805(n1_805 - 1, 2) = ""
                grid1_805(n1_805 - 1, 3) = ""
            Else                                                                                                        ' Caso borrar elemento de la tabla
                ' Looks for selectrow1_805 among the data rows 1 to Rows.Count - 2. On a match the
                ' GoTo leaves the loop with inc still holding that row. A selection on the blank
                ' row matches nothing, so the handler stops with a message.
                For inc = 1 To grid1_805.Rows.Count - 2                                                                 ' computa el numero de filas filas                                         
                    If inc = selectrow1_805 Then                                                                        ' estamos en el elemento a eiminar
                        GoTo next_line                                                                                  ' sale del bucle
                    End If
                Next
                MsgBox("Case does not exists!", MsgBoxStyle.Critical)
                Exit Sub
next_line:
                ' Column 0 is left alone because the row numbers stay in place while the data
                ' moves. After the shift the numbers still run 1, 2, 3 and so on, and only the
                ' last row is blanked in full.
                grid1_805(inc, 1) = ""                                                                               ' convierte la linea borrada en blancos para posteriormente pasar la ultima linea a la fila
                grid1_805(inc, 2) = ""                                                                               ' borrada
                grid1_805(inc, 3) = ""
                ' h2 stays on the removed row while h1 walks down from it. With data rows 1 to 3
                ' (Rows.Count = 5) and row 2 removed, the loop runs 5 - 2 - 2 = 1 time, copies row
                ' 3 into row 2 and leaves h1 at 3. Removing row 3 instead gives zero passes and h1
                ' = 3 at once.
                h1 = inc
                h2 = inc
                For inc = 1 To grid1_805.Rows.Count - 2 - h2                                                        ' los puntos de la tabla
                    grid1_805(h1, 1) = grid1_805(h2 + inc, 1)                                                     ' Primer punto
                    grid1_805(h1, 2) = grid1_805(h2 + inc, 2)
                    grid1_805(h1, 3) = grid1_805(h2 + inc, 3)
                    h1 = h1 + 1
                Next
                ' h1 now points at the old last data row, whose content has already moved up one
                ' row. Blanking it fully, number included, makes it the new trailing blank row
                ' once the grid is shortened.
                grid1_805(h1, 0) = ""                                                                                 ' convierte la ultima linea a blancos
                grid1_805(h1, 1) = ""
                grid1_805(h1, 2) = ""
                grid1_805(h1, 3) = ""

            End If
            ' n1_805 and Rows.Count both fall by one. This drops the old blank row, keeps
            ' Rows.Count equal to n1_805 + 1 and puts the selection back on the blank row.
            n1_805 = n1_805 - 1                                                                                         ' disminuye el valor del ultimo punto
            selectrow1_805 = n1_805                                                                                     ' fila seleccionada
            grid1_805.Rows.Count = grid1_805.Rows.Count - 1                                                             ' elimina la última fila en el grid
        Else
            ' Same steps as the symmetric branch, over the five data columns of the arbitrary
            ' layout.
            If txtfx_805.Text = "" Then                                                                                 ' Caso borrar fila de la tabla
                grid1_805(n1_805 - 1, 0) = ""                                                                         ' primer punto (punto fuerza=0)
                grid1_805(n1_805 - 1, 1) = ""
                grid1_805(n1_805 - 1, 2) = ""
                grid1_805(n1_805 - 1, 3) = ""
                grid1_805(n1_805 - 1, 4) = ""
                grid1_805(n1_805 - 1, 5) = ""
            Else                                                                                                        ' Caso borrar elemento de la tabla
                For inc = 1 To grid1_805.Rows.Count - 2                                                                 ' computa el numero de filas filas                                         
                    If inc = selectrow1_805 Then                                                                        ' estamos en el elemento a eiminar
                        GoTo next_line2                                                                                  ' sale del bucle
                    End If
                Next
                MsgBox("Case does not exists!", MsgBoxStyle.Critical)
                Exit Sub
next_line2:
                grid1_805(inc, 1) = ""                                                                               ' convierte la linea borrada en blancos para posteriormente pasar la ultima linea a la fila
                grid1_805(inc, 2) = ""                                                                               ' borrada
                grid1_805(inc, 3) = ""
                grid1_805(inc, 4) = ""
                grid1_805(inc, 5) = ""
                h1 = inc
                h2 = inc
                For inc = 1 To grid1_805.Rows.Count - 2 - h2                                                        ' los puntos de la tabla
                    grid1_805(h1, 1) = grid1_805(h2 + inc, 1)                                                     ' Primer punto
                    grid1_805(h1, 2) = grid1_805(h2 + inc, 2)
                    grid1_805(h1, 3) = grid1_805(h2 + inc, 3)
                    grid1_805(h1, 4) = grid1_805(h2 + inc, 4)
                    grid1_805(h1, 5) = grid1_805(h2 + inc, 5)
                    h1 = h1 + 1
                Next
                grid1_805(h1, 0) = ""                                                                                 ' convierte la ultima linea a blancos
                grid1_805(h1, 1) = ""
                grid1_805(h1, 2) = ""
                grid1_805(h1, 3) = ""
                grid1_805(h1, 4) = ""
                grid1_805(h1, 5) = ""
            End If
            n1_805 = n1_805 - 1                                                                                         ' disminuye el valor del ultimo punto
            selectrow1_805 = n1_805                                                                                     ' fila seleccionada
            grid1_805.Rows.Count = grid1_805.Rows.Count - 1                                                             ' elimina la última fila en el grid

        End If
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Btnedit_805_Click(sender As System.Object, e As System.EventArgs) Handles btnedit_805.Click
        ' actualizar fila del grid de cargas
        Dim fx, fy, fz, x, y As Double
        ' Runs the same validation as the add handler, box by box, with the same colours and sign
        ' rules. A row can therefore only be edited into values that add would accept. A
        ' conversion failure jumps to error_datos.
        On Error GoTo error_datos                                                                                   ' salto a error

        If combotipo_805.SelectedIndex = 0 Then                                                                     ' tema fuerza horizontal vacío
        Else
            If txtfx_805.Text = "" Then                                                                               ' tema fuerza  vacío
                txtfx_805.BackColor = Color.Red                                                                       ' pone cuadro de texto en rojo
                Exit Sub                                                                                              ' sale del proceso
            Else
                fx = CDbl(txtfx_805.Text)
            End If
            If txtfy_805.Text = "" Then                                                                               ' tema fuerza  vacío
                txtfy_805.BackColor = Color.Red                                                                       ' pone cuadro de texto en rojo
                Exit Sub                                                                                              ' sale del proceso
            Else
                fy = CDbl(txtfy_805.Text)
            End If
        End If
        If combotipo_805.SelectedIndex = 0 Then                                                                     ' tema fuerza vacío
            If txtfz_805.Text = "" Then                                                                               ' tema fuerza  vacío
                txtfz_805.BackColor = Color.Red                                                                       ' pone cuadro de texto en rojo
                Exit Sub                                                                                              ' sale del proceso
            Else
                fz = CDbl(txtfz_805.Text)
                If fz < 0 Then
                    txtfz_805.BackColor = Color.GreenYellow                                                           ' pone cuadro de texto en amarillo
                    Exit Sub
                End If
            End If
        Else
            If txtfz_805.Text = "" Then                                                                               ' tema fuerza  vacío
                txtfz_805.BackColor = Color.Red                                                                       ' pone cuadro de texto en rojo
                Exit Sub                                                                                              ' sale del proceso
            Else
                fz = CDbl(txtfz_805.Text)
            End If
        End If
        If txtx_805.Text = "" Then                                                                                  ' tema x vacío 
            txtx_805.BackColor = Color.Red                                                                         ' pone cuadro de texto en rojo
            Exit Sub                                                                                                ' sale del proceso
        Else
            x = CDbl(txtx_805.Text)
        End If
        If combotipo_805.SelectedIndex = 0 Then                                                                     ' tema fuerza vacío
            If txty_805.Text = "" Then                                                                                  ' tema x vacío 
                txty_805.BackColor = Color.Red                                                                         ' pone cuadro de texto en rojo
                Exit Sub                                                                                                ' sale del proceso
            Else
                y = CDbl(txty_805.Text)
                If y < 0 Then
                    txty_805.BackColor = Color.GreenYellow
                    Exit Sub
                End If
            End If
        Else
            If txty_805.Text = "" Then                                                                                  ' tema x vacío 
                txty_805.BackColor = Color.Red                                                                         ' pone cuadro de texto en rojo
                Exit Sub                                                                                                ' sale del proceso
            Else
                y = CDbl(txty_805.Text)
            End If

        End If
        ' selectrow1_805 equals n1_805 after any add, delete or load, or when the blank row was
        ' clicked. The handler then quits silently with the boxes untouched, even though every
        ' check above has passed.
        If selectrow1_805 = n1_805 Then
            Exit Sub
        End If
        ' Overwrites the data columns of the selected row in place. Column 0 keeps its number and
        ' n1_805 does not change.
        If combotipo_805.SelectedIndex = 0 Then                                                                     ' carga rectangular
            grid1_805(selectrow1_805, 1) = fz
            grid1_805(selectrow1_805, 2) = x
            grid1_805(selectrow1_805, 3) = y
        Else                                                                                                        ' carga viento
            grid1_805(selectrow1_805, 1) = fx
            grid1_805(selectrow1_805, 2) = fy
            grid1_805(selectrow1_805, 3) = fz
            grid1_805(selectrow1_805, 4) = x
            grid1_805(selectrow1_805, 5) = y
        End If
        txtfx_805.Text = ""                                                                                         ' borra txt
        txtfy_805.Text = ""                                                                                         ' borra txt
        txtfz_805.Text = ""                                                                                         ' borra txt
        txtx_805.Text = ""                                                                                          ' borra txt
        txty_805.Text = ""                                                                                          ' borra txt
        If combotipo_805.SelectedIndex = 0 Then                                                                     ' pasa foco al control
            txtfz_805.Focus()
        Else
            txtfx_805.Focus()
        End If
        Exit Sub
error_datos:
        MessageBox.Show("Data entry error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Warning)    ' en caso de error pone mensaje
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Btnclt_805_Click(sender As System.Object, e As System.EventArgs) Handles btnclt_805.Click
        ' borra todos los elementos del grid de cargas
        grid1_805.Rows.Count = 2                                                                                  ' define el numero inicial de filas (2)
        ' Row 1 is now the only row besides the header and becomes the blank row, and all six
        ' columns are cleared whatever the type. The chart and the entry boxes are not touched, so
        ' the plot still shows the vehicle loaded before.
        grid1_805(1, 0) = ""                                                                                      ' punto inicial en blacos
        grid1_805(1, 1) = ""
        grid1_805(1, 2) = ""
        grid1_805(1, 3) = ""
        grid1_805(1, 4) = ""
        grid1_805(1, 5) = ""
        n1_805 = 1                                                                                                ' numero de linea de carga
        selectrow1_805 = n1_805                                                                                   ' linea seleccionada

    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Combovehiculo_805_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combovehiculo_805.SelectedIndexChanged
        ' Evento que trata el cambio de modelo
        Dim inc As Integer                                                                                          ' incremento
        Dim model As String                                                                                         ' modelo seleccionado
        Dim file2_805 As String
        Dim markdata As String
        Dim strlines() As String
        Dim strwords() As String

        ' Removes the red flag that the delete handler sets on this combo.
        combovehiculo_805.BackColor = Color.White                                                                   ' muestra fondo en blanco
        ' The combo text is compared with the first field of each file line, and only lines with
        ' an equal name are loaded.
        model = combovehiculo_805.Text                                                                              ' nomnre del vehiculo
        chart1_805.Footer.Visible = False                                                                           ' no muestra etiqueta en footer
        chart1_805.ChartGroups(0).ChartData.SeriesList.Clear()                                                      ' borra series de datos
        chart1_805.ChartGroups(1).ChartData.SeriesList.Clear()
        ds1_805 = chart1_805.ChartGroups(1).ChartData.SeriesList.AddNewSeries()                                     ' crea serie de datos
        ds2_805 = chart1_805.ChartGroups(0).ChartData.SeriesList.AddNewSeries()                                     ' crea serie de datos
        If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
            chart1_805.ChartArea.AxisX.Text = "X [m]"
            chart1_805.ChartArea.AxisY.Text = "Y [m]"
        ElseIf gallalia_main.unidades = "US" Then
            chart1_805.ChartArea.AxisX.Text = "X [ft]"
            chart1_805.ChartArea.AxisY.Text = "Y [ft]"
        ElseIf gallalia_main.unidades = "SI" Then
            chart1_805.ChartArea.AxisX.Text = "X [m]"
            chart1_805.ChartArea.AxisY.Text = "Y [m]"
        Else
        End If
        chart1_805.ChartArea.AxisY2.Visible = False
        ' Group 1 draws the outline as an area, and group 0 draws the load points as an XY plot.
        ' The series assigned above go into these groups.
        chart1_805.ChartGroups(1).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Area
        chart1_805.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot
        ' Empties the grid before loading, so matching lines are appended from row 1 and n1_805
        ' counts them.
        n1_805 = 1                                                                                 ' fila incial del grid cargas 
        selectrow1_805 = n1_805                                                                                     ' fila inicial seleccionada
        grid1_805.Rows.Count = 2                                                                                    ' define el numero inicial de filas (2)
        grid1_805(1, 0) = ""                                                                                        ' punto inicial en blacos
        grid1_805(1, 1) = ""
        grid1_805(1, 2) = ""
        grid1_805(1, 3) = ""
        grid1_805(1, 4) = ""
        grid1_805(1, 5) = ""
        txtfx_805.Text = ""                                                                                         ' blanquea  campos
        txtfy_805.Text = ""
        txtfz_805.Text = ""
        txtx_805.Text = ""
        txty_805.Text = ""
        txtb_805.Text = ""
        txtd1_805.Text = ""
        txtd2_805.Text = ""
        ' From here any failure ends at the error_dbf message. Examples are a missing file, a
        ' matching line with fewer than ten fields, or a value CDbl cannot read. Rows already
        ' loaded stay in the grid.
        On Error GoTo error_dbf
        If combotipo_805.SelectedIndex = 0 Then
            ' Symmetric line layout, as the save handler writes it, tab separated: field 0 name, 1
            ' X, 2 S, 3 to 5 fixed texts, 6 F, 7 B, 8 D1, 9 D2.
            file2_805 = System.Windows.Forms.Application.StartupPath & "\Resources\V_gallalia_sym.dbf"                   ' archivo E.S. base de datos en disco
            Dim objReader2 As New StreamReader(file2_805)
            markdata = objReader2.ReadToEnd()
            objReader2.Close()
            ' Turning every CR into LF and then collapsing LF pairs reduces CRLF endings to a
            ' single LF. For example, a CR LF b becomes a LF LF b and then a LF b. Any blank line
            ' that remains splits into an empty first field and is skipped below.
            markdata = Replace(markdata, Chr(13), Chr(10))                                                          ' Cambiar Chr(13) por Chr(10)
            markdata = Replace(markdata, Chr(10) & Chr(10), Chr(10))                                                ' Cambiar Chr(10)&Chr(10) por Chr(10)
            strlines = Split(markdata, Chr(10))                                                                     ' Dividir en líneas.
            Dim NumLines, CurLine As Integer
            inc = 1
            Dim i, k, q As Integer
            n1_805 = 1
            ' Lines are read only up to the ---INFO--- marker. The footer after it holds the
            ' file's description, not vehicle rows.
            NumLines = UBound(strlines) + 1
            For CurLine = 1 To NumLines
                strwords = Split(strlines(CurLine - 1), Chr(9))
                If strwords(0) = "" Then                                                                          ' continúe leyendo sigiente línea
                    Continue For
                End If
                If strwords(0) = "---INFO---" Then
                    Exit For
                End If
                ' Each line whose name matches becomes one grid row, in file order, so a vehicle's
                ' lines are found even when they are not adjacent. B, D1 and D2 are taken from
                ' every matching line, and the last one read wins.
                If strwords(0) = model Then
                    grid1_805(n1_805, 0) = inc
                    grid1_805(n1_805, 1) = strwords(6)
                    grid1_805(n1_805, 2) = strwords(1)
                    grid1_805(n1_805, 3) = strwords(2)
                    txtb_805.Text = strwords(7)
                    txtd1_805.Text = strwords(8)
                    txtd2_805.Text = strwords(9)
                    inc = inc + 1
                    n1_805 = n1_805 + 1                                                                             ' fila seleccionada
                    ' The grid grows by one row per match, which keeps a single blank row after
                    ' the loaded data.
                    grid1_805.Rows.Count = grid1_805.Rows.Count + 1
                Else
                End If
            Next
            ' Leaves the selection on the blank row, as after an add.
            selectrow1_805 = n1_805

            ' Two plot points per load row: with three rows i = 6, and XA and YA get indices 0 to
            ' 5. With no matching row i = 0 and the arrays are empty. The B box then stays empty
            ' too, so the CDbl below fails and jumps to error_dbf.
            i = (grid1_805.Rows.Count - 2) * 2
            Dim XL(4) As Double
            Dim YL(4) As Double
            Dim XA(i - 1) As Double
            Dim YA(i - 1) As Double
            Dim h, d2, d1 As Double
            h = CDbl(txtb_805.Text)
            d1 = CDbl(txtd1_805.Text)
            d2 = CDbl(txtd2_805.Text)
            ' xmin and xmax start at 0, so the outline always spans X = 0, even when every load
            ' lies on one side of it.
            Dim xmin As Double = 0
            Dim xmax As Double = 0
            ' Grid cells hold the text read from the file. The comparisons and CDbl convert that
            ' text to numbers.
            For q = 1 To grid1_805.Rows.Count - 2
                If grid1_805(q, 2) < xmin Then
                    xmin = CDbl(grid1_805(q, 2))
                End If
                If grid1_805(q, 2) > xmax Then
                    xmax = CDbl(grid1_805(q, 2))
                End If
            Next
            ' Traces a closed outline as five points, the last repeating the first. X runs from
            ' xmin - D1 to xmax + D2, and Y from -B/2 to B/2. Example: loads at X = 0, 3.5 and 8
            ' with D1 = 1, D2 = 1.5 and B = 2.5 give corners at X = -1 and 9.5 and at Y = -1.25
            ' and 1.25.
            XL(0) = xmin - d1
            XL(1) = xmin - d1
            XL(2) = xmax + d2
            XL(3) = xmax + d2
            XL(4) = xmin - d1
            YL(0) = -h / 2
            YL(1) = h / 2
            YL(2) = h / 2
            YL(3) = -h / 2
            YL(4) = -h / 2
            ' Group 1 is an area chart, so the outline shows as a hatched light-green region
            ' without symbols.
            ds1_805.X.CopyDataIn(XL)                                                                           ' incluye las series
            ds1_805.Y.CopyDataIn(YL)
            ds1_805.SymbolStyle.Color = Color.LightGreen                                                        ' Color de símbolo
            ds1_805.SymbolStyle.Shape = SymbolShapeEnum.None                                                    ' Símbolo a None
            ds1_805.SymbolStyle.Size = 3                                                                        ' Tamaño de símbolo
            ds1_805.LineStyle.Color = Color.LightGreen                                                          ' Color de línea
            ds1_805.LineStyle.Pattern = LinePatternEnum.Solid                                                   ' Línea sólida
            ds1_805.LineStyle.Thickness = 1                                                                     ' Grosor de línea
            ds1_805.FillStyle.FillType = FillTypeEnum.Hatch
            ds1_805.FillStyle.HatchStyle = C1.Win.C1Chart.HatchStyleEnum.Percent30

            ' Each symmetric load is drawn as two points at its X, one at -S/2 and one at +S/2. A
            ' row with X = 3.5 and S = 1.8 gives (3.5, -0.9) and (3.5, 0.9). k advances by two per
            ' row, so the pairs fill XA and YA in order.
            k = 0
            For q = 1 To grid1_805.Rows.Count - 2
                XA(k) = CDbl(grid1_805(q, 2))
                ' The minus sign is applied to the cell's content before the division, so the text
                ' is converted to a number at that step.
                YA(k) = CDbl(-grid1_805(q, 3) / 2)
                XA(k + 1) = CDbl(grid1_805(q, 2))
                YA(k + 1) = CDbl(grid1_805(q, 3) / 2)
                k = k + 2
            Next

            ds2_805.X.CopyDataIn(XA)                                                                           ' incluye las series
            ds2_805.Y.CopyDataIn(YA)
            ds2_805.SymbolStyle.Color = Color.HotPink                                                            ' Color de símbolo
            ds2_805.SymbolStyle.Shape = SymbolShapeEnum.Box                                                     ' Símbolo
            ds2_805.SymbolStyle.Size = 4                                                                        ' Tamaño de símbolo
            ds2_805.LineStyle.Color = Color.HotPink                                                              ' Color de línea
            ds2_805.LineStyle.Pattern = LinePatternEnum.None                                                    ' sin línea
            ds2_805.LineStyle.Thickness = 1                                                                     ' Grosor de línea

            ' The axis titles are written again after plotting, with the same values set at the
            ' start of the handler.
            If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
                chart1_805.ChartArea.AxisX.Text = "X [m]"
                chart1_805.ChartArea.AxisY.Text = "Y [m]"
            ElseIf gallalia_main.unidades = "US" Then
                chart1_805.ChartArea.AxisX.Text = "X [ft]"
                chart1_805.ChartArea.AxisY.Text = "Y [ft]"
            ElseIf gallalia_main.unidades = "SI" Then
                chart1_805.ChartArea.AxisX.Text = "X [m]"
                chart1_805.ChartArea.AxisY.Text = "Y [m]"
            Else
            End If
        ElseIf combotipo_805.SelectedIndex = 1 Then
            ' Arbitrary line layout, as the save handler writes it: field 0 name, 1 X, 2 Y, 3 a
            ' fixed text, 4 Fx, 5 Fy, 6 Fz, 7 B, 8 D1, 9 D2.
            file2_805 = System.Windows.Forms.Application.StartupPath & "\Resources\V_gallalia_arb.dbf"                   ' archivo E.S. base de datos en disco
            Dim objReader2 As New StreamReader(file2_805)
            markdata = objReader2.ReadToEnd()
            objReader2.Close()
            markdata = Replace(markdata, Chr(13), Chr(10))                                                          ' Cambiar Chr(13) por Chr(10)
            markdata = Replace(markdata, Chr(10) & Chr(10), Chr(10))                                                ' Cambiar Chr(10)&Chr(10) por Chr(10)
            strlines = Split(markdata, Chr(10))                                                                     ' Dividir en líneas.
            Dim NumLines, CurLine As Integer
            inc = 1
            Dim i, j As Integer
            n1_805 = 1
            NumLines = UBound(strlines) + 1
            For CurLine = 1 To NumLines
                strwords = Split(strlines(CurLine - 1), Chr(9))
                If strwords(0) = "" Then                                                                          ' continúe leyendo sigiente línea
                    Continue For
                End If
                If strwords(0) = "---INFO---" Then
                    Exit For
                End If
                ' Fields 4 to 6 fill the force columns 1 to 3, and fields 1 and 2 fill the X and Y
                ' columns 4 and 5.
                If strwords(0) = model Then
                    grid1_805(n1_805, 0) = inc
                    grid1_805(n1_805, 1) = strwords(4)
                    grid1_805(n1_805, 2) = strwords(5)
                    grid1_805(n1_805, 3) = strwords(6)
                    grid1_805(n1_805, 4) = strwords(1)
                    grid1_805(n1_805, 5) = strwords(2)
                    txtb_805.Text = strwords(7)
                    txtd1_805.Text = strwords(8)
                    txtd2_805.Text = strwords(9)
                    inc = inc + 1
                    n1_805 = n1_805 + 1                                                                             ' fila seleccionada
                    grid1_805.Rows.Count = grid1_805.Rows.Count + 1
                Else
                End If
            Next
            selectrow1_805 = n1_805

            ' Arbitrary loads are plotted as one point per row at (X, Y), taken from columns 4 and
            ' 5. No outline is drawn, so ds1_805 stays empty even though B, D1 and D2 are loaded
            ' into their boxes.
            j = grid1_805.Rows.Count - 2
            Dim XA(j - 1) As Double
            Dim YA(j - 1) As Double
            For i = 1 To grid1_805.Rows.Count - 2
                XA(i - 1) = CDbl(grid1_805(i, 4))
                YA(i - 1) = CDbl(grid1_805(i, 5))
            Next
            ds2_805.X.CopyDataIn(XA)                                                                           ' incluye las series
            ds2_805.Y.CopyDataIn(YA)
            ds2_805.SymbolStyle.Color = Color.HotPink                                                            ' Color de símbolo
            ds2_805.SymbolStyle.Shape = SymbolShapeEnum.Box                                                     ' Símbolo
            ds2_805.SymbolStyle.Size = 4                                                                        ' Tamaño de símbolo
            ds2_805.LineStyle.Color = Color.HotPink                                                              ' Color de línea
            ds2_805.LineStyle.Pattern = LinePatternEnum.None                                                    ' sin línea
            ds2_805.LineStyle.Thickness = 1                                                                     ' Grosor de línea
            If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
                chart1_805.ChartArea.AxisX.Text = "X [m]"
                chart1_805.ChartArea.AxisY.Text = "Y [m]"
            ElseIf gallalia_main.unidades = "US" Then
                chart1_805.ChartArea.AxisX.Text = "X [ft]"
                chart1_805.ChartArea.AxisY.Text = "Y [ft]"
            ElseIf gallalia_main.unidades = "SI" Then
                chart1_805.ChartArea.AxisX.Text = "X [m]"
                chart1_805.ChartArea.AxisY.Text = "Y [m]"
            Else
            End If
        Else
            ' Any other type index flags the type combo red and leaves the grid and chart in their
            ' reset state.
            combotipo_805.BackColor = Color.Red
            Exit Sub
        End If

        Exit Sub

error_dbf:
        MessageBox.Show("Program error, please report!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Btndelete_805_Click(sender As System.Object, e As System.EventArgs) Handles btndelete_805.Click
        Dim nombre As String            ' nombre del vehiculo
        Dim markdata As String
        Dim strlines() As String
        Dim strwords() As String
        Dim file2_805 As String
        ' An empty vehicle name only flags the combo, and no file is opened.
        If combovehiculo_805.Text = "" Then
            combovehiculo_805.BackColor = Color.Red
        Else
            nombre = combovehiculo_805.Text
            On Error GoTo error_dbf
            ' The file follows the current type, so the name is searched for and removed only
            ' among vehicles of that type.
            If combotipo_805.SelectedIndex = 0 Then
                file2_805 = System.Windows.Forms.Application.StartupPath & "\Resources\V_gallalia_sym.dbf"               ' archivo E.S. base de datos en disco
            Else
                file2_805 = System.Windows.Forms.Application.StartupPath & "\Resources\V_gallalia_arb.dbf"                   ' archivo E.S. base de datos en disco
            End If
            Dim objReader2 As New StreamReader(file2_805)
            markdata = objReader2.ReadToEnd()
            objReader2.Close()
            markdata = Replace(markdata, Chr(13), Chr(10))                                                          ' Cambiar Chr(13) por Chr(10)
            markdata = Replace(markdata, Chr(10) & Chr(10), Chr(10))                                                ' Cambiar Chr(10)&Chr(10) por Chr(10)
            strlines = Split(markdata, Chr(10))                                                                     ' Dividir en líneas.
            Dim NumLines, CurLine As Integer
            NumLines = UBound(strlines) + 1
            ' The first pass only checks that some line before ---INFO--- carries the name, and
            ' GoTo leaves at the first match. When no line does, the file is never opened for
            ' writing.
            For CurLine = 1 To NumLines
                strwords = Split(strlines(CurLine - 1), Chr(9))
                If strwords(0) = "" Then                                                                          ' continúe leyendo sigiente línea
                    Continue For
                End If
                If strwords(0) = "---INFO---" Then
                    Exit For
                End If
                If strwords(0) = nombre Then
                    GoTo del_805
                End If
            Next
            MessageBox.Show("Error: vehicle does not exists!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Warning)    ' en caso de error pone mensaje
            combovehiculo_805.BackColor = Color.Red
            Exit Sub

del_805:
            ' Opening the writer empties the file at once. The content is rebuilt from strlines,
            ' which were read into memory before the writer was created.
            Dim fichero_805 As New StreamWriter(file2_805)
            Dim cadena As String = ""
            Dim inc As Integer
            NumLines = UBound(strlines) + 1
            ' The second pass copies every non-blank line up to ---INFO---, except lines whose
            ' first field equals the name. This removes all rows of the vehicle wherever they sit
            ' in the file.
            For CurLine = 1 To NumLines
                strwords = Split(strlines(CurLine - 1), Chr(9))
                If strwords(0) = "" Then                                                                          ' continúe leyendo sigiente línea
                    Continue For
                End If
                If strwords(0) = nombre Then
                    Continue For
                End If
                If strwords(0) = "---INFO---" Then                                                                'sigue leyendo si línea final archivo
                    Exit For
                End If
                ' Rejoining puts a tab after every field except the last. Fields a, b and c come
                ' back as a TAB b TAB c, followed by CRLF.
                For inc = 0 To UBound(strwords)                                                                   'concatena línea
                    If inc = UBound(strwords) Then
                        cadena = cadena & strwords(inc)
                    Else
                        cadena = cadena & strwords(inc) & Chr(9)
                    End If
                Next
                cadena = cadena & vbCrLf
            Next
            ' The old footer is not copied, because the loop stops at the marker. A new footer is
            ' written with the type label, the length and force units of the current unit setting,
            ' the fixed text 52 and a description. If the setting is not MKS, US or SI, the two
            ' unit fields are left out.
            cadena = cadena & "---INFO---"                                                                        'final archivo
            cadena = cadena & vbCrLf
            If combotipo_805.SelectedIndex = 0 Then
                cadena = cadena & "Gallalia symmetric" & Chr(9)
            Else
                cadena = cadena & "Gallalia arbitrary" & Chr(9)
            End If
            If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
                cadena = cadena & "m" & Chr(9)
                cadena = cadena & "T" & Chr(9)
            ElseIf gallalia_main.unidades = "US" Then
                cadena = cadena & "ft" & Chr(9)
                cadena = cadena & "kip" & Chr(9)
            ElseIf gallalia_main.unidades = "SI" Then
                cadena = cadena & "m" & Chr(9)
                cadena = cadena & "kN" & Chr(9)
            Else
            End If
            cadena = cadena & "52" & Chr(9)
            If combotipo_805.SelectedIndex = 0 Then
                cadena = cadena & "Gallalia symmetric vehicle database"         ' máximo 40 caract.
            Else
                cadena = cadena & "Gallalia arbitrary vehicle database"         ' máximo 40 caract.
            End If
            cadena = cadena & vbCrLf
            fichero_805.Write(cadena)
            fichero_805.Close()
            ' The type handler reloads the vehicle list of the current type from the rewritten file.
            Combotipo_805_SelectedIndexChanged(combotipo_805, EventArgs.Empty)
            MessageBox.Show("Data successfully deleted!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Information)    ' en caso de error pone mensaje
            Exit Sub

error_dbf:
        MessageBox.Show("File error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Warning)    ' en caso de error pone mensaje
        End If
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Txtnombre_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtnombre_805.TextChanged
        ' Removes the red flag the save handler puts on an empty or duplicate name as soon as the
        ' name is edited.
        txtnombre_805.BackColor = Color.White
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Combotipo_805_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combotipo_805.SelectedIndexChanged
        ' Evento que trata el cambio de tipo
        Dim nom As String = ""          ' nombre anterior del vehiculo
        Dim file2_805 As String
        Dim markdata As String
        Dim strlines() As String
        Dim strwords() As String

        ' Removes the red flag set for an unknown type. Everything tied to the type is then reset:
        ' chart, grid, entry boxes and vehicle list, because the two types use different column
        ' layouts and files.
        combotipo_805.BackColor = Color.White                                                                       ' muestra fondo en blanco
        chart1_805.Footer.Visible = False                                                                           ' no muestra etiqueta en footer
        chart1_805.ChartGroups(0).ChartData.SeriesList.Clear()                                                      ' borra series de datos
        chart1_805.ChartGroups(1).ChartData.SeriesList.Clear()
        ds1_805 = chart1_805.ChartGroups(1).ChartData.SeriesList.AddNewSeries()                                     ' crea serie de datos
        ds2_805 = chart1_805.ChartGroups(0).ChartData.SeriesList.AddNewSeries()                                     ' crea serie de datos
        If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
            chart1_805.ChartArea.AxisX.Text = "X [m]"
            chart1_805.ChartArea.AxisY.Text = "Y [m]"
        ElseIf gallalia_main.unidades = "US" Then
            chart1_805.ChartArea.AxisX.Text = "X [ft]"
            chart1_805.ChartArea.AxisY.Text = "Y [ft]"
        ElseIf gallalia_main.unidades = "SI" Then
            chart1_805.ChartArea.AxisX.Text = "X [m]"
            chart1_805.ChartArea.AxisY.Text = "Y [m]"
        Else
        End If
        chart1_805.ChartArea.AxisY2.Visible = False
        chart1_805.ChartGroups(1).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Area
        chart1_805.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot
        grid1_805.Rows.Count = 2                                                                                    ' define el numero inicial de filas (2)
        grid1_805(1, 0) = ""                                                                                        ' punto inicial en blacos
        grid1_805(1, 1) = ""
        grid1_805(1, 2) = ""
        grid1_805(1, 3) = ""
        grid1_805(1, 4) = ""
        grid1_805(1, 5) = ""
        n1_805 = 1                                                                                                  ' numero de línea de carga
        selectrow1_805 = n1_805                                                                                     ' linea seleccionada
        txtfx_805.Text = ""                                                                                         ' blanquea  campos
        txtfy_805.Text = ""
        txtfz_805.Text = ""
        txtx_805.Text = ""
        txty_805.Text = ""
        txtb_805.Text = ""
        txtd1_805.Text = ""
        txtd2_805.Text = ""
        ' The vehicle list is emptied before reading, so it holds only names from the new type's
        ' file.
        combovehiculo_805.Items.Clear()
        combovehiculo_805.Text = ""

        On Error GoTo error_dbf
        ' The symmetric type uses three data columns and disables the Fx and Fy boxes, and the two
        ' labels change to F and S. The header texts follow the unit setting; with any other
        ' setting the previous headers stay.
        If combotipo_805.SelectedIndex = 0 Then
            If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
                grid1_805(0, 0) = "#"
                grid1_805(0, 1) = "F [T]"
                grid1_805(0, 2) = "X [m]"
                grid1_805(0, 3) = "S [m]"
                grid1_805(0, 4) = "N/A"
                grid1_805(0, 5) = "N/A"
            ElseIf gallalia_main.unidades = "US" Then
                grid1_805(0, 0) = "#"
                grid1_805(0, 1) = "F [k]"
                grid1_805(0, 2) = "X [ft]"
                grid1_805(0, 3) = "S [ft]"
                grid1_805(0, 4) = "N/A"
                grid1_805(0, 5) = "N/A"
            ElseIf gallalia_main.unidades = "SI" Then
                grid1_805(0, 0) = "#"
                grid1_805(0, 1) = "F [kN]"
                grid1_805(0, 2) = "X [m]"
                grid1_805(0, 3) = "S [m]"
                grid1_805(0, 4) = "N/A"
                grid1_805(0, 5) = "N/A"
            Else
            End If
            txtfx_805.Enabled = False
            txtfy_805.Enabled = False
            Label5.Text = "F = "
            Label7.Text = "S = "

            file2_805 = System.Windows.Forms.Application.StartupPath & "\Resources\V_gallalia_sym.dbf"                   ' archivo E.S. base de datos en disco
            Dim objReader2 As New StreamReader(file2_805)
            markdata = objReader2.ReadToEnd()
            objReader2.Close()
            markdata = Replace(markdata, Chr(13), Chr(10))                                                          ' Cambiar Chr(13) por Chr(10)
            markdata = Replace(markdata, Chr(10) & Chr(10), Chr(10))                                                ' Cambiar Chr(10)&Chr(10) por Chr(10)
            strlines = Split(markdata, Chr(10))                                                                     ' Dividir en líneas.
            Dim NumLines, CurLine As Integer
            n1_805 = 1
            NumLines = UBound(strlines) + 1
            ' A name is added each time the first field differs from the previous line's. A file
            ' that stores each vehicle as one block lists every name once, while a vehicle whose
            ' lines are split by another vehicle's lines is listed once per block. Blank lines are
            ' skipped and do not reset the previous name.
            For CurLine = 1 To NumLines
                strwords = Split(strlines(CurLine - 1), Chr(9))
                If strwords(0) = "" Then                                                                          ' continúe leyendo sigiente línea
                    Continue For
                End If
                ' Reaching the marker returns from the whole handler, straight from inside the
                ' loop.
                If strwords(0) = "---INFO---" Then
                    Exit Sub
                End If
                If CurLine = 1 Then
                    nom = strwords(0)
                    combovehiculo_805.Items.Add(nom)
                Else
                    If strwords(0) = nom Then
                        Continue For
                    Else
                        nom = strwords(0)
                        combovehiculo_805.Items.Add(nom)
                    End If
                End If
            Next
        ElseIf combotipo_805.SelectedIndex = 1 Then
            ' The arbitrary type shows five data columns and enables the Fx and Fy boxes, and the
            ' two labels change to Fz and Y.
            If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
                grid1_805(0, 0) = "#"
                grid1_805(0, 1) = "Fx [T]"
                grid1_805(0, 2) = "Fy [T]"
                grid1_805(0, 3) = "Fz [T]"
                grid1_805(0, 4) = "X [m]"
                grid1_805(0, 5) = "Y [m]"
            ElseIf gallalia_main.unidades = "US" Then
                grid1_805(0, 0) = "#"
                grid1_805(0, 1) = "Fx [k]"
                grid1_805(0, 2) = "Fy [k]"
                grid1_805(0, 3) = "Fz [k]"
                grid1_805(0, 4) = "X [ft]"
                grid1_805(0, 5) = "Y [ft]"
            ElseIf gallalia_main.unidades = "SI" Then
                grid1_805(0, 0) = "#"
                grid1_805(0, 1) = "Fx [kN]"
                grid1_805(0, 2) = "Fy [kN]"
                grid1_805(0, 3) = "Fz [kN]"
                grid1_805(0, 4) = "X [m]"
                grid1_805(0, 5) = "Y [m]"
            Else
            End If
            txtfx_805.Enabled = True
            txtfy_805.Enabled = True
            Label5.Text = "Fz = "
            Label7.Text = "Y = "

            ' Builds the list the same way as the symmetric branch, over the arbitrary file.
            file2_805 = System.Windows.Forms.Application.StartupPath & "\Resources\V_gallalia_arb.dbf"                   ' archivo E.S. base de datos en disco
            Dim objReader2 As New StreamReader(file2_805)
            markdata = objReader2.ReadToEnd()
            objReader2.Close()
            markdata = Replace(markdata, Chr(13), Chr(10))                                                          ' Cambiar Chr(13) por Chr(10)
            markdata = Replace(markdata, Chr(10) & Chr(10), Chr(10))                                                ' Cambiar Chr(10)&Chr(10) por Chr(10)
            strlines = Split(markdata, Chr(10))                                                                     ' Dividir en líneas.
            Dim NumLines, CurLine As Integer
            n1_805 = 1
            NumLines = UBound(strlines) + 1
            For CurLine = 1 To NumLines
                strwords = Split(strlines(CurLine - 1), Chr(9))
                If strwords(0) = "" Then                                                                          ' continúe leyendo sigiente línea
                    Continue For
                End If
                If strwords(0) = "---INFO---" Then
                    Exit Sub
                End If
                If CurLine = 1 Then
                    nom = strwords(0)
                    combovehiculo_805.Items.Add(nom)
                Else
                    If strwords(0) = nom Then
                        Continue For
                    Else
                        nom = strwords(0)
                        combovehiculo_805.Items.Add(nom)
                    End If
                End If

            Next
        Else
        End If
        Exit Sub

error_dbf:
        MessageBox.Show("Program error, please report!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Btnsave1_805_Click(sender As System.Object, e As System.EventArgs) Handles btnsave1_805.Click
        Dim nombre As String            ' nombre del vehiculo
        Dim markdata As String
        Dim strlines() As String
        Dim strwords() As String
        Dim file2_805 As String
        Dim fz3, x3, y3 As Double
        Dim fx3, fy3 As Double
        Dim h3, d13, d23 As Double
        ' The new vehicle's name comes from the name box, not from the vehicle combo, so a loaded
        ' vehicle can be saved again under a new name.
        If txtnombre_805.Text = "" Then
            txtnombre_805.BackColor = Color.Red
            Exit Sub
        End If
        nombre = txtnombre_805.Text
        ' Rows.Count - 2 is the number of data rows. With none, the first force box of the current
        ' type is flagged red.
        If grid1_805.Rows.Count - 2 = 0 Then
            If combotipo_805.SelectedIndex = 0 Then
                txtfz_805.BackColor = Color.Red
            Else
                txtfx_805.BackColor = Color.Red
            End If
            Exit Sub
        End If
        If txtb_805.Text = "" Then
            txtb_805.BackColor = Color.Red
            Exit Sub
        End If
        ' B, D1 and D2 must all be present and non-negative. A negative value paints its box
        ' yellow-green, and a failed conversion shows the data-entry message.
        On Error GoTo error_datos
        h3 = CDbl(txtb_805.Text)
        If h3 < 0 Then
            txtb_805.BackColor = Color.GreenYellow
            Exit Sub
        End If
        If txtd1_805.Text = "" Then
            txtd1_805.BackColor = Color.Red
            Exit Sub
        End If
        d13 = CDbl(txtd1_805.Text)
        If d13 < 0 Then
            txtd1_805.BackColor = Color.GreenYellow
            Exit Sub
        End If
        If txtd2_805.Text = "" Then
            txtd2_805.BackColor = Color.Red
            Exit Sub
        End If
        d23 = CDbl(txtd2_805.Text)
        If d23 < 0 Then
            txtd2_805.BackColor = Color.GreenYellow
            Exit Sub
        End If

        ' From here on any failure shows the file message instead, including a grid cell that does
        ' not convert further down.
        On Error GoTo error_file
        If combotipo_805.SelectedIndex = 0 Then
            file2_805 = System.Windows.Forms.Application.StartupPath & "\Resources\V_gallalia_sym.dbf"               ' archivo E.S. base de datos en disco
        Else
            file2_805 = System.Windows.Forms.Application.StartupPath & "\Resources\V_gallalia_arb.dbf"                   ' archivo E.S. base de datos en disco
        End If

        Dim objReader2 As New StreamReader(file2_805)
        markdata = objReader2.ReadToEnd()
        objReader2.Close()
        markdata = Replace(markdata, Chr(13), Chr(10))                                                          ' Cambiar Chr(13) por Chr(10)
        markdata = Replace(markdata, Chr(10) & Chr(10), Chr(10))                                                ' Cambiar Chr(10)&Chr(10) por Chr(10)
        strlines = Split(markdata, Chr(10))                                                                     ' Dividir en líneas.
        Dim NumLines, CurLine As Integer
        NumLines = UBound(strlines) + 1
        ' The name must not already appear before ---INFO---. A match flags the name box and stops
        ' before the file is opened for writing.
        For CurLine = 1 To NumLines
            strwords = Split(strlines(CurLine - 1), Chr(9))
            If strwords(0) = "" Then                                                                          ' continúe leyendo sigiente línea
                Continue For
            End If
            If strwords(0) = "---INFO---" Then
                Exit For
            End If
            If strwords(0) = nombre Then
                MessageBox.Show("Error: vehicle already exists!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Warning)    ' en caso de error pone mensaje
                txtnombre_805.BackColor = Color.Red
                Exit Sub
            End If
        Next
        Dim cadena As String = ""
        NumLines = UBound(strlines) + 1
        Dim inc As Integer
        ' Copies every existing vehicle line, rejoined with tabs and ended with CRLF, and drops
        ' blank lines. The new rows are appended after them, so the new vehicle comes last in the
        ' file and last in the reloaded list.
        For CurLine = 1 To NumLines
            strwords = Split(strlines(CurLine - 1), Chr(9))
            If strwords(0) = "" Then                                                                          ' continúe leyendo sigiente línea
                Continue For
            End If
            If strwords(0) = "---INFO---" Then                                                                'sigue leyendo si línea final archivo
                Exit For
            End If
            For inc = 0 To UBound(strwords)                                                                   'concatena línea
                If inc = UBound(strwords) Then
                    cadena = cadena & strwords(inc)
                Else
                    cadena = cadena & strwords(inc) & Chr(9)
                End If
            Next
            cadena = cadena & vbCrLf
        Next
        ' Writes one file line per data row, each carrying B, D1 and D2 from the boxes, so all
        ' rows of one vehicle share those three values.
        For inc = 1 To grid1_805.Rows.Count - 2                                                                  ' computa el numero de filas filas 

            ' Symmetric line: name, X, S, the fixed texts 1, 0 and 0, then F, B, D1, D2. A row
            ' with F = 10, X = 3.5 and S = 1.8, with B = 2.5, D1 = 1 and D2 = 1.5, is written tab
            ' separated as name, 3.5, 1.8, 1, 0, 0, 10, 2.5, 1, 1.5.
            If combotipo_805.SelectedIndex = 0 Then
                fz3 = CDbl(grid1_805(inc, 1))
                x3 = CDbl(grid1_805(inc, 2))
                y3 = CDbl(grid1_805(inc, 3))
                cadena = cadena & nombre & Chr(9)                                                    ' nombre del vehiculo
                cadena = cadena & CStr(x3) & Chr(9)
                cadena = cadena & CStr(y3) & Chr(9)
                cadena = cadena & "1" & Chr(9)
                cadena = cadena & "0" & Chr(9)
                cadena = cadena & "0" & Chr(9)
                cadena = cadena & CStr(fz3) & Chr(9)
                cadena = cadena & CStr(h3) & Chr(9)
                cadena = cadena & CStr(d13) & Chr(9)
                cadena = cadena & CStr(d23)
            Else
                ' Here x3 and y3 hold grid columns 1 and 2 (Fx, Fy), and fx3 and fy3 hold columns
                ' 4 and 5 (X, Y). The written order is name, X, Y, 10, Fx, Fy, Fz, B, D1, D2,
                ' which the vehicle handler reads back into the same columns. A row Fx = 0, Fy =
                ' 0, Fz = 5, X = 2, Y = 0.9 becomes name, 2, 0.9, 10, 0, 0, 5, followed by the box
                ' values.
                x3 = CDbl(grid1_805(inc, 1))
                y3 = CDbl(grid1_805(inc, 2))
                fz3 = CDbl(grid1_805(inc, 3))
                fx3 = CDbl(grid1_805(inc, 4))
                fy3 = CDbl(grid1_805(inc, 5))
                cadena = cadena & nombre & Chr(9)                                                    ' nombre del vehiculo
                cadena = cadena & CStr(fx3) & Chr(9)
                cadena = cadena & CStr(fy3) & Chr(9)
                cadena = cadena & "10" & Chr(9)
                cadena = cadena & CStr(x3) & Chr(9)
                cadena = cadena & CStr(y3) & Chr(9)
                cadena = cadena & CStr(fz3) & Chr(9)
                cadena = cadena & CStr(h3) & Chr(9)
                cadena = cadena & CStr(d13) & Chr(9)
                cadena = cadena & CStr(d23)
            End If
            cadena = cadena & vbCrLf
        Next
        ' Rebuilds the footer from the current type and unit setting, in the same form the delete
        ' handler writes.
        cadena = cadena & "---INFO---"                                                                        'final archivo
        cadena = cadena & vbCrLf
        If combotipo_805.SelectedIndex = 0 Then
            cadena = cadena & "Gallalia symmetric" & Chr(9)
        Else
            cadena = cadena & "Gallalia arbitrary" & Chr(9)
        End If
        If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
            cadena = cadena & "m" & Chr(9)
            cadena = cadena & "T" & Chr(9)
        ElseIf gallalia_main.unidades = "US" Then
            cadena = cadena & "ft" & Chr(9)
            cadena = cadena & "kip" & Chr(9)
        ElseIf gallalia_main.unidades = "SI" Then
            cadena = cadena & "m" & Chr(9)
            cadena = cadena & "kN" & Chr(9)
        Else
        End If
        cadena = cadena & "52" & Chr(9)
        If combotipo_805.SelectedIndex = 0 Then
            cadena = cadena & "Gallalia symmetric vehicle database"         ' máximo 40 caract.
        Else
            cadena = cadena & "Gallalia arbitrary vehicle database"         ' máximo 40 caract.
        End If
        cadena = cadena & vbCrLf
        ' Opening the writer empties the file. The duplicate check and the conversions run first,
        ' so a rejected name or a value that is not a number leaves the file as it was.
        Dim fichero_805 As New StreamWriter(file2_805)
        fichero_805.Write(cadena)
        fichero_805.Close()
        ' The type handler reloads the vehicle list of the current type, including the new name.
        Combotipo_805_SelectedIndexChanged(combotipo_805, EventArgs.Empty)
        MessageBox.Show("Data successfully saved!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Information)    ' en caso de error pone mensaje
        Exit Sub

error_datos:
        MessageBox.Show("Data entry error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Warning)    ' en caso de error pone mensaje
        Exit Sub

error_file:
        MessageBox.Show("File error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Warning)    ' en caso de error pone mensaje
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Btnsave2_805_Click(sender As System.Object, e As System.EventArgs) Handles btnsave2_805.Click
        Dim file_805 As String    ' archivo xml de salida
        Dim SaveFileDialog1 As System.Windows.Forms.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        SaveFileDialog1.Title = "Gallalia " & gallalia_main.version & " - Save file"
        SaveFileDialog1.Filter = "Data base files (*.xml)|*.xml|All files (*.*)|*.*"
        ' The dialog asks before overwriting an existing file, and the default file name follows
        ' the type.
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.CheckFileExists = False
        If combotipo_805.SelectedIndex = 0 Then
            SaveFileDialog1.FileName = "V_Gallalia_sym.xml"
        Else
            SaveFileDialog1.FileName = "V_Gallalia_arb.xml"
        End If
        ' Cancelling the dialog leaves without writing anything.
        If (SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
            file_805 = SaveFileDialog1.FileName
        Else
            Exit Sub
        End If
        On Error GoTo error_write
        ' The writer is opened before the content is built, so the chosen file is created or
        ' emptied before the vehicle file is read. The whole text is written in one call at the
        ' end.
        Dim objWriter2 As New StreamWriter(file_805)
        Dim cadena As String

        ' Builds the XML by string concatenation, with Chr(34) for every quote. The header part
        ' declares two tables, Header and Properties, and writes one row of empty values to each.
        cadena = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>" & vbCrLf
        cadena = cadena & "<database>" & vbCrLf
        cadena = cadena & "<header>" & vbCrLf                                                                                                          ' delimita zona header
        cadena = cadena & "<structure>" & vbCrLf                                                                                                          ' delimita zona structure
        cadena = cadena & "<table name=" & Chr(34) & "Header" & Chr(34) & ">" & vbCrLf                                                               ' datos generales
        cadena = cadena & "<field name=" & Chr(34) & "category" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "symbol" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "title" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "catalog_type" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "units_type" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "version" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "</table>" & vbCrLf
        cadena = cadena & "<table name=" & Chr(34) & "Properties" & Chr(34) & ">" & vbCrLf                                                          ' unidades principales
        cadena = cadena & "<field name=" & Chr(34) & "units" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "unit_long" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "unit_sect" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "unit_weight" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "material" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "</table>" & vbCrLf
        cadena = cadena & "</structure>" & vbCrLf                                                                                                          ' delimita zona structure
        cadena = cadena & "<data>" & vbCrLf                                                                                                          ' delimita zona data
        cadena = cadena & "<table name=" & Chr(34) & "Header" & Chr(34) & ">" & vbCrLf                                                               ' datos generales
        cadena = cadena & "<row category=" & Chr(34) & "" & Chr(34) & " symbol=" & Chr(34) & "" & Chr(34) & " title=" & Chr(34) & "" & Chr(34) & " catalog_type= " & Chr(34) & "" & Chr(34) & " units_type=" & Chr(34) & "" & Chr(34) & " version=" & Chr(34) & "" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "</table>" & vbCrLf
        cadena = cadena & "<table name=" & Chr(34) & "Properties" & Chr(34) & ">" & vbCrLf
        cadena = cadena & "<row units=" & Chr(34) & "" & Chr(34) & " unit_long=" & Chr(34) & "" & Chr(34) & " unit_sect=" & Chr(34) & "" & Chr(34) & " unit_weight=" & Chr(34) & "" & Chr(34) & " material=" & Chr(34) & "" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "</table>" & vbCrLf
        cadena = cadena & "</data>" & vbCrLf                                                                                                          ' delimita zona data
        cadena = cadena & "</header>" & vbCrLf                                                                                                          ' delimita zona header

        ' The body declares a UNIT table, which holds one row describing the units, and a DATA
        ' table, which holds one row per vehicle line. The type attributes in the field
        ' declarations are fixed texts.
        cadena = cadena & "<body>" & vbCrLf                                                                                                          ' delimita zona body
        cadena = cadena & "<structure>" & vbCrLf                                                                                                          ' delimita zona structure
        cadena = cadena & "<table name=" & Chr(34) & "UNIT" & Chr(34) & ">" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "NAME" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "LENGTH" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "FORCE" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "COUNTRY" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "3" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "DESCRIPTION" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "</table>" & vbCrLf
        cadena = cadena & "<table name=" & Chr(34) & "DATA" & Chr(34) & ">" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "ID" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "3" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "NAME" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "8" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "X" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "5" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "S" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "5" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "TYPE" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "3" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "DX" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "5" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "DY" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "5" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "P" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "5" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "B" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "5" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "D1" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "5" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "<field name=" & Chr(34) & "D2" & Chr(34) & " key=" & Chr(34) & "false" & Chr(34) & " type=" & Chr(34) & "5" & Chr(34) & " required=" & Chr(34) & "0" & Chr(34) & "/>" & vbCrLf
        cadena = cadena & "</table>" & vbCrLf
        cadena = cadena & "</structure>" & vbCrLf
        ' The UNIT row names the type and gives the same length and force unit texts as the
        ' vehicle file footer. If the setting is not MKS, US or SI, the UNIT table gets no row.
        If combotipo_805.SelectedIndex = 0 Then
            cadena = cadena & "<data>" & vbCrLf
            cadena = cadena & "<table name=" & Chr(34) & "UNIT" & Chr(34) & ">" & vbCrLf
            If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
                cadena = cadena & "<row NAME=" & Chr(34) & "Gallalia symmetric" & Chr(34) & " LENGTH= " & Chr(34) & "m" & Chr(34) & " FORCE=" & Chr(34) & "T" & Chr(34) & " COUNTRY=" & Chr(34) & "52" & Chr(34) & " DESCRIPTION=" & Chr(34) & "Gallalia symmetric vehicle database" & Chr(34) & "/>" & vbCrLf
            ElseIf gallalia_main.unidades = "US" Then
                cadena = cadena & "<row NAME=" & Chr(34) & "Gallalia symmetric" & Chr(34) & " LENGTH= " & Chr(34) & "ft" & Chr(34) & " FORCE=" & Chr(34) & "kip" & Chr(34) & " COUNTRY=" & Chr(34) & "52" & Chr(34) & " DESCRIPTION=" & Chr(34) & "Gallalia symmetric vehicle database" & Chr(34) & "/>" & vbCrLf
            ElseIf gallalia_main.unidades = "SI" Then
                cadena = cadena & "<row NAME=" & Chr(34) & "Gallalia symmetric" & Chr(34) & " LENGTH= " & Chr(34) & "m" & Chr(34) & " FORCE=" & Chr(34) & "kN" & Chr(34) & " COUNTRY=" & Chr(34) & "52" & Chr(34) & " DESCRIPTION=" & Chr(34) & "Gallalia symmetric vehicle database" & Chr(34) & "/>" & vbCrLf
            Else
            End If
            cadena = cadena & "</table>" & vbCrLf
            cadena = cadena & "<table name=" & Chr(34) & "DATA" & Chr(34) & ">" & vbCrLf

            Dim file2_805 As String                                                                                 ' archivo de lectura en disco
            Dim markdata As String
            Dim strlines() As String
            Dim strwords() As String
            ' Reads the current type's vehicle file rather than the grid. The export therefore
            ' holds every saved vehicle of that type and nothing unsaved.
            file2_805 = System.Windows.Forms.Application.StartupPath & "\Resources\V_gallalia_sym.dbf"                   ' archivo E.S. base de datos en disco
            Dim objReader2 As New StreamReader(file2_805)
            markdata = objReader2.ReadToEnd()
            objReader2.Close()
            markdata = Replace(markdata, Chr(13), Chr(10))                                                          ' Cambiar Chr(13) por Chr(10)
            markdata = Replace(markdata, Chr(10) & Chr(10), Chr(10))                                                ' Cambiar Chr(10)&Chr(10) por Chr(10)
            strlines = Split(markdata, Chr(10))                                                                     ' Dividir en líneas.
            Dim NumLines, CurLine As Integer
            NumLines = UBound(strlines) + 1
            For CurLine = 1 To NumLines
                strwords = Split(strlines(CurLine - 1), Chr(9))
                If strwords(0) = "" Then                                                                          ' continúe leyendo sigiente línea
                    Continue For
                End If
                If strwords(0) = "---INFO---" Then
                    Exit For
                End If
                ' Every row gets ID 0, and file fields are copied as text without conversion, the name
                ' escaped for XML.
                cadena = cadena & "<row ID=" & Chr(34) & "0" & Chr(34) & " NAME=" & Chr(34) & System.Security.SecurityElement.Escape(strwords(0)) & Chr(34) & " X=" & Chr(34) & strwords(1) & Chr(34) & " S=" & Chr(34) & strwords(2) & Chr(34)
                ' Symmetric rows get TYPE 1 and zero DX and DY. X, S, P, B, D1 and D2 come from
                ' file fields 1, 2, 6, 7, 8 and 9.
                cadena = cadena & " TYPE=" & Chr(34) & "1" & Chr(34) & " DX=" & Chr(34) & "0" & Chr(34) & " DY=" & Chr(34) & "0" & Chr(34) & " P=" & Chr(34) & strwords(6) & Chr(34) & " B=" & Chr(34) & strwords(7) & Chr(34) & " D1=" & Chr(34) & strwords(8) & Chr(34) & " D2=" & Chr(34) & strwords(9) & Chr(34)
                cadena = cadena & "/>" & vbCrLf
            Next
            cadena = cadena & "</table>" & vbCrLf
            cadena = cadena & "</data>" & vbCrLf
        Else
            cadena = cadena & "<data>" & vbCrLf
            cadena = cadena & "<table name=" & Chr(34) & "UNIT" & Chr(34) & ">" & vbCrLf
            If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
                cadena = cadena & "<row NAME=" & Chr(34) & "Gallalia arbitrary" & Chr(34) & " LENGTH= " & Chr(34) & "m" & Chr(34) & " FORCE=" & Chr(34) & "T" & Chr(34) & " COUNTRY=" & Chr(34) & "52" & Chr(34) & " DESCRIPTION=" & Chr(34) & "Gallalia arbitrary vehicle database" & Chr(34) & "/>" & vbCrLf
            ElseIf gallalia_main.unidades = "US" Then
                cadena = cadena & "<row NAME=" & Chr(34) & "Gallalia arbitrary" & Chr(34) & " LENGTH= " & Chr(34) & "ft" & Chr(34) & " FORCE=" & Chr(34) & "kip" & Chr(34) & " COUNTRY=" & Chr(34) & "52" & Chr(34) & " DESCRIPTION=" & Chr(34) & "Gallalia arbitrary vehicle database" & Chr(34) & "/>" & vbCrLf
            ElseIf gallalia_main.unidades = "SI" Then
                cadena = cadena & "<row NAME=" & Chr(34) & "Gallalia arbitrary" & Chr(34) & " LENGTH= " & Chr(34) & "m" & Chr(34) & " FORCE=" & Chr(34) & "kN" & Chr(34) & " COUNTRY=" & Chr(34) & "52" & Chr(34) & " DESCRIPTION=" & Chr(34) & "Gallalia arbitrary vehicle database" & Chr(34) & "/>" & vbCrLf
            Else
            End If
            cadena = cadena & "</table>" & vbCrLf
            cadena = cadena & "<table name=" & Chr(34) & "DATA" & Chr(34) & ">" & vbCrLf

            Dim file2_805 As String                                                                                 ' archivo de lectura en disco
            Dim markdata As String
            Dim strlines() As String
            Dim strwords() As String
            file2_805 = System.Windows.Forms.Application.StartupPath & "\Resources\V_gallalia_arb.dbf"                   ' archivo E.S. base de datos en disco
            Dim objReader2 As New StreamReader(file2_805)
            markdata = objReader2.ReadToEnd()
            objReader2.Close()
            markdata = Replace(markdata, Chr(13), Chr(10))                                                          ' Cambiar Chr(13) por Chr(10)
            markdata = Replace(markdata, Chr(10) & Chr(10), Chr(10))                                                ' Cambiar Chr(10)&Chr(10) por Chr(10)
            strlines = Split(markdata, Chr(10))                                                                     ' Dividir en líneas.
            Dim NumLines, CurLine As Integer
            NumLines = UBound(strlines) + 1
            For CurLine = 1 To NumLines
                strwords = Split(strlines(CurLine - 1), Chr(9))
                If strwords(0) = "" Then                                                                          ' continúe leyendo sigiente línea
                    Continue For
                End If
                If strwords(0) = "---INFO---" Then
                    Exit For
                End If
                cadena = cadena & "<row ID=" & Chr(34) & "0" & Chr(34) & " NAME=" & Chr(34) & System.Security.SecurityElement.Escape(strwords(0)) & Chr(34) & " X=" & Chr(34) & strwords(1) & Chr(34) & " S=" & Chr(34) & strwords(2) & Chr(34)
                ' Arbitrary rows get TYPE 10. X and S take file fields 1 and 2, the point's X and
                ' Y, and DX and DY take fields 4 and 5, the Fx and Fy values.
                cadena = cadena & " TYPE=" & Chr(34) & "10" & Chr(34) & " DX=" & Chr(34) & strwords(4) & Chr(34) & " DY=" & Chr(34) & strwords(5) & Chr(34) & " P=" & Chr(34) & strwords(6) & Chr(34) & " B=" & Chr(34) & strwords(7) & Chr(34) & " D1=" & Chr(34) & strwords(8) & Chr(34) & " D2=" & Chr(34) & strwords(9) & Chr(34)
                cadena = cadena & "/>" & vbCrLf
            Next
            cadena = cadena & "</table>" & vbCrLf
            cadena = cadena & "</data>" & vbCrLf
        End If

        ' Closes the body and database elements. The text is then written in one call and the
        ' writer closed.
        cadena = cadena & "</body>" & vbCrLf                                                                                                          ' delimita zona body
        cadena = cadena & "</database>" & vbCrLf
        objWriter2.Write(cadena)
        objWriter2.Close()
        MessageBox.Show("File successfully saved!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Information)    ' en caso de error pone mensaje
        Exit Sub

error_write:
        MessageBox.Show("File error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Warning)    ' en caso de error pone mensaje
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Txtfx_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfx_805.TextChanged
        ' Each TextChanged handler below turns its box white again, removing the red or
        ' yellow-green flag of a failed check as soon as the user types.
        txtfx_805.BackColor = Color.White
    End Sub

    Private Sub Txtfy_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfy_805.TextChanged
        txtfy_805.BackColor = Color.White
    End Sub

    Private Sub Txtfz_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfz_805.TextChanged
        txtfz_805.BackColor = Color.White
    End Sub

    Private Sub Txtx_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtx_805.TextChanged
        txtx_805.BackColor = Color.White
    End Sub

    Private Sub Txty_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txty_805.TextChanged
        txty_805.BackColor = Color.White
    End Sub

    Private Sub Txtb_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtb_805.TextChanged
        txtb_805.BackColor = Color.White
    End Sub


    '----------------------------------------------------------------------------------------
    Private Sub Txtd1_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtd1_805.TextChanged
        txtd1_805.BackColor = Color.White
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Txtd2_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtd2_805.TextChanged
        txtd2_805.BackColor = Color.White
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Txtfxstr_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfxstr_805.TextChanged
        txtfxstr_805.BackColor = Color.White
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Check1_805_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles check1_805.CheckedChanged
        ' The check box decides whether the Fx string takes part in generation. Only enabled
        ' strings are validated and parsed, and the generator fills an unchecked force column with
        ' 0.
        If check1_805.Checked Then
            txtfxstr_805.Enabled = True
        Else
            txtfxstr_805.Enabled = False
        End If
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Txtfystr_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfystr_805.TextChanged
        txtfystr_805.BackColor = Color.White
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Check2_805_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles check2_805.CheckedChanged
        ' Same rule for the Fy string.
        If check2_805.Checked Then
            txtfystr_805.Enabled = True
        Else
            txtfystr_805.Enabled = False
        End If
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Txtfzstr_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfzstr_805.TextChanged
        txtfzstr_805.BackColor = Color.White
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Check3_805_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles check3_805.CheckedChanged
        ' Same rule for the Fz string.
        If check3_805.Checked Then
            txtfzstr_805.Enabled = True
        Else
            txtfzstr_805.Enabled = False
        End If
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Txtxstr_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtxstr_805.TextChanged
        txtxstr_805.BackColor = Color.White

    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Txtystr_805_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtystr_805.TextChanged
        txtystr_805.BackColor = Color.White
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Btnadd2_805_Click(sender As System.Object, e As System.EventArgs) Handles btnadd2_805.Click
        ' Carga Fx,Fy,Fz desde cadena del Grid de cargas
        Dim inc, inc2, inc3 As Integer
        Dim cadena As String
        Dim multi As Integer
        Dim strng_805, strng_2805 As String
        Dim datax, datafx, datafy, datafz, pval_805 As New ArrayList  ' lista con los datos
        ' From here a failed conversion shows the data-entry message. Examples are a count before
        ' @ that is not a whole number, or a gap or Y value that is not a number. Rows generated
        ' before the failure stay in the grid.
        On Error GoTo error_datos

        ' Each checked force string must be non-empty. The X and Y strings are required in every
        ' case.
        If check1_805.Checked Then
            If txtfxstr_805.Text = "" Then
                txtfxstr_805.BackColor = Color.Red
                Exit Sub
            End If
        Else
        End If
        If check2_805.Checked Then
            If txtfystr_805.Text = "" Then
                txtfystr_805.BackColor = Color.Red
                Exit Sub
            End If
        Else
        End If
        If check3_805.Checked Then
            If txtfzstr_805.Text = "" Then
                txtfzstr_805.BackColor = Color.Red
                Exit Sub
            End If
        Else
        End If
        If txtxstr_805.Text = "" Then
            txtxstr_805.BackColor = Color.Red
            Exit Sub
        End If
        If txtystr_805.Text = "" Then
            txtystr_805.BackColor = Color.Red
            Exit Sub
        End If
        ' Generation is allowed only for the arbitrary type, because the generated rows fill all
        ' five columns. With the symmetric type the type combo is flagged red.
        If combotipo_805.SelectedIndex = 0 Then
            combotipo_805.BackColor = Color.Red
            Exit Sub
        End If
        ' Resets the grid, chart and entry boxes as a vehicle change does, so generated rows
        ' replace whatever was shown. The chart is not redrawn from the new rows.
        chart1_805.Footer.Visible = False                                                                           ' no muestra etiqueta en footer
        chart1_805.ChartGroups(0).ChartData.SeriesList.Clear()                                                      ' borra series de datos
        chart1_805.ChartGroups(1).ChartData.SeriesList.Clear()
        ds1_805 = chart1_805.ChartGroups(1).ChartData.SeriesList.AddNewSeries()                                     ' crea serie de datos
        ds2_805 = chart1_805.ChartGroups(0).ChartData.SeriesList.AddNewSeries()                                     ' crea serie de datos
        If gallalia_main.unidades = "MKS" Then                                                                           ' unidades del formulario principal
            chart1_805.ChartArea.AxisX.Text = "X [m]"
            chart1_805.ChartArea.AxisY.Text = "Y [m]"
        ElseIf gallalia_main.unidades = "US" Then
            chart1_805.ChartArea.AxisX.Text = "X [ft]"
            chart1_805.ChartArea.AxisY.Text = "Y [ft]"
        ElseIf gallalia_main.unidades = "SI" Then
            chart1_805.ChartArea.AxisX.Text = "X [m]"
            chart1_805.ChartArea.AxisY.Text = "Y [m]"
        Else
        End If
        chart1_805.ChartArea.AxisY2.Visible = False
        chart1_805.ChartGroups(1).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Area
        chart1_805.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot
        n1_805 = 1                                                                                 ' fila incial del grid cargas 
        selectrow1_805 = n1_805                                                                                     ' fila inicial seleccionada
        grid1_805.Rows.Count = 2                                                                                    ' define el numero inicial de filas (2)
        grid1_805(1, 0) = ""                                                                                        ' punto inicial en blacos
        grid1_805(1, 1) = ""
        grid1_805(1, 2) = ""
        grid1_805(1, 3) = ""
        grid1_805(1, 4) = ""
        grid1_805(1, 5) = ""
        txtfx_805.Text = ""                                                                                         ' blanquea  campos
        txtfy_805.Text = ""
        txtfz_805.Text = ""
        txtx_805.Text = ""
        txty_805.Text = ""
        txtb_805.Text = ""
        txtd1_805.Text = ""
        txtd2_805.Text = ""

        '----------------------------------------------------------------------------------------------
        ' pasa la cadena a datos
        For inc = 1 To 5
            ' Five passes, one per input: 1 to 3 are the Fx, Fy and Fz strings, 4 the X gaps and 5
            ' the Y values. An unchecked force string jumps to next_sc_805 at the loop's Next, so
            ' its list stays empty.
            If inc = 1 Then
                If check1_805.Checked Then
                    strng_805 = txtfxstr_805.Text                                                               ' toma cadena
                Else
                    GoTo next_sc_805
                End If
            ElseIf inc = 2 Then
                If check2_805.Checked Then
                    strng_805 = txtfystr_805.Text                                                               ' toma cadena
                Else
                    GoTo next_sc_805
                End If
            ElseIf inc = 3 Then
                If check3_805.Checked Then
                    strng_805 = txtfzstr_805.Text                                                               ' toma cadena
                Else
                    GoTo next_sc_805
                End If
            ElseIf inc = 4 Then
                strng_805 = txtxstr_805.Text                                                               ' toma cadena
            Else
                strng_805 = txtystr_805.Text                                                               ' toma cadena
            End If
            ' Only the first line of each box is used, after the same CR and LF folding applied to
            ' the files. Words are split on single spaces, and empty words left by repeated spaces
            ' are skipped below.
            strng_805 = Replace(strng_805, Chr(13), Chr(10))                                           ' reemplaza CR por LF
            strng_805 = Replace(strng_805, Chr(10) & Chr(10), Chr(10))                                      ' reemplaza dobles pasos de línea por uno solo
            Dim textlines As String() = Split(strng_805, Chr(10))                                           ' separa por pasos de línea
            Dim wordend As String() = Split(textlines(0), Chr(32))                                     ' separa por espacio final (trozo de cadena)
            Dim textsubline As String
            For inc2 = 0 To UBound(wordend)
                ' Each word is read as count@value. Characters before the first @ build the count
                ' in cadena, characters after it build the value in strng_2805, and any later @ is
                ' dropped. A word without @ is a single value, so 3@10 adds 10 three times and 10
                ' adds it once.
                multi = 0
                strng_2805 = ""
                cadena = ""
                textsubline = wordend(inc2)
                For inc3 = 1 To Len(textsubline)
                    If Mid(textsubline, inc3, 1) = "@" Then
                        multi = 1
                    Else
                        If multi = 0 Then
                            cadena = cadena & Mid(textsubline, inc3, 1)
                        Else
                            strng_2805 = strng_2805 & Mid(textsubline, inc3, 1)
                        End If
                    End If
                Next
                ' Without @, the collected text moves into the value and the count is cleared, so
                ' both forms reach the same single-add branch.
                If multi = 0 Then
                    strng_2805 = cadena
                    cadena = ""
                End If
                ' An empty count also covers a word that starts with @. For example, @5 adds 5
                ' once.
                If cadena = "" Then                                                                                 ' no multiplica el dato
                    If strng_2805 = "" Then
                        Continue For
                    Else
                        If inc = 1 Then
                            datafx.Add(strng_2805)
                        ElseIf inc = 2 Then
                            datafy.Add(strng_2805)
                        ElseIf inc = 3 Then
                            datafz.Add(strng_2805)
                        ElseIf inc = 4 Then
                            datax.Add(strng_2805)
                        Else
                            pval_805.Add(strng_2805)
                        End If
                    End If
                Else                                                                                                ' multiplica el dato
                    ' multi is reused here as the repeat count, and a count of 0 or less adds
                    ' nothing. The lists keep the values as text; they are turned into numbers
                    ' only where they are summed.
                    multi = Convert.ToInt32(cadena)
                    For inc3 = 1 To multi
                        If inc = 1 Then
                            datafx.Add(strng_2805)
                        ElseIf inc = 2 Then
                            datafy.Add(strng_2805)
                        ElseIf inc = 3 Then
                            datafz.Add(strng_2805)
                        ElseIf inc = 4 Then
                            datax.Add(strng_2805)
                        Else
                            pval_805.Add(strng_2805)
                        End If
                    Next
                End If
            Next
next_sc_805:
        Next

        ' The X string lists the gaps between consecutive points on a line, so each checked force
        ' string needs one value more than it. Example: X of 2@4 gives two gaps and three points,
        ' so Fz must give three values, such as 3@10. A mismatch flags both boxes red.
        If check1_805.Checked Then
            If datafx.Count = datax.Count + 1 Then
            Else
                txtfxstr_805.BackColor = Color.Red
                txtxstr_805.BackColor = Color.Red
                Exit Sub
            End If
        Else
        End If
        If check2_805.Checked Then
            If datafy.Count = datax.Count + 1 Then
            Else
                txtfystr_805.BackColor = Color.Red
                txtxstr_805.BackColor = Color.Red
                Exit Sub
            End If
        Else
        End If
        If check3_805.Checked Then
            If datafz.Count = datax.Count + 1 Then
            Else
                txtfzstr_805.BackColor = Color.Red
                txtxstr_805.BackColor = Color.Red
                Exit Sub
            End If
        Else
        End If

        ' xt is the running X position: 0 for the first point, then the sum of the gaps so far. xl
        ' is the running Y, summed over the Y values, so each Y value is an offset from the
        ' previous line, not an absolute position.
        Dim xt As Double = 0
        Dim xl As Double = 0
        ' Each Y value starts a new line of points, and each line repeats the same force sequence.
        ' Example: Fz 3@10, X 2@4 and Y 0 1.8 give six rows at X = 0, 4 and 8, first with Y = 0
        ' and then with Y = 1.8, each with Fz = 10. Y of 1.8 1.8 would put the lines at 1.8 and
        ' 3.6.
        For inc = 1 To pval_805.Count                                                 ' datos en el grid
            xl = xl + pval_805(inc - 1)
            For inc2 = 1 To datax.Count + 1                                                                         ' los puntos de la tabla
                If inc2 = 1 Then
                    xt = 0
                Else
                    xt = xt + datax(inc2 - 2)
                End If
                ' Rows are appended at n1_805 exactly as the add handler does, which keeps
                ' Rows.Count equal to n1_805 + 1.
                grid1_805(n1_805, 0) = n1_805                                                                   ' primer punto fuerza = 0
                If check1_805.Checked Then
                    grid1_805(n1_805, 1) = datafx(inc2 - 1)
                Else
                    grid1_805(n1_805, 1) = 0
                End If
                If check2_805.Checked Then
                    grid1_805(n1_805, 2) = datafy(inc2 - 1)
                Else
                    grid1_805(n1_805, 2) = 0
                End If
                If check3_805.Checked Then
                    grid1_805(n1_805, 3) = datafz(inc2 - 1)
                Else
                    grid1_805(n1_805, 3) = 0
                End If
                ' X and Y are stored as text with two decimals and digit grouping, so 4 becomes
                ' 4.00. The save handler reads them back with CDbl.
                grid1_805(n1_805, 4) = Format(xt, "###,###,##0.00")
                grid1_805(n1_805, 5) = Format(xl, "###,###,##0.00")
                n1_805 = n1_805 + 1
                selectrow1_805 = n1_805                                                                     ' fila seleccionada
                grid1_805.Rows.Add()                                                                                    ' crea una nueva fila en el grid
            Next
        Next
        Exit Sub
error_datos:
        MessageBox.Show("Data entry error!", "Gallalia " & gallalia_main.version, MessageBoxButtons.OK, MessageBoxIcon.Warning)    ' en caso de error pone mensaje
    End Sub

    Private Sub RibbonButton2_Click(sender As System.Object, e As System.EventArgs) Handles RibbonButton2.Click

    End Sub

    Private Sub RibbonButton3_Click(sender As System.Object, e As System.EventArgs) Handles RibbonButton3.Click

    End Sub
End Class
