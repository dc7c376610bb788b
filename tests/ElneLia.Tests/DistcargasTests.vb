''' <summary>Load distribution over the beams of a 200 cm deck.</summary>
Public Class DistcargasTests

    ''' <summary>
    ''' Fills the first box and, when a second box is passed, the second one too, then clicks the
    ''' button, so a beam (X only) and a load (P and e) go in through the same call.
    ''' </summary>
    Private Shared Sub Agregar(boton As Button, caja As TextBox, valor As String, Optional caja2 As TextBox = Nothing, Optional valor2 As String = "")
        caja.Text = valor
        If caja2 IsNot Nothing Then caja2.Text = valor2
        boton.PerformClick()
    End Sub

    ''' <summary>Types the deck width A and adds the beams at X and the loads as (P, e).</summary>
    Private Shared Sub Tablero(herramienta As distcargasD_804, a As String, posiciones As String(), ParamArray cargas As (String, String)())
        ' The width is typed first; the beams go into the first grid and the loads into the
        ' second, each through its own add button.
        herramienta.txta_804.Text = a
        For Each x In posiciones
            Agregar(herramienta.btnadd_804, herramienta.txtx_804, x)
        Next
        For Each carga In cargas
            Agregar(herramienta.btnadd2_804, herramienta.txtp_804, carga.Item1, herramienta.txte_804, carga.Item2)
        Next
    End Sub

    <Fact>
    Public Sub EachBeamTakesItsShareOfTheLoads()
        Dim herramienta As distcargasD_804 = Abrir(Function(m) m.menudistcargas)
        ' Offsets from A/2 = 100 are -50, 0 and 50, so Σ(X - A/2)² = 2500 + 0 + 2500 = 5000 with n
        ' = 3.
        Tablero(herramienta, "200", {"50", "100", "150"}, ("9", "150"), ("6", "50"))
        herramienta.btncalc_804.PerformClick()
        ' R = Σ P/n·(1 + (e - A/2)(X - A/2)·n/Σ(X - A/2)²), Σ = 5000: P = 9 at 150 gives -1.5, 3, 7.5;
        ' P = 6 at 50 gives 5, 2, -1.
        Assert.Contains("3.500, 5.000, 6.500, ", herramienta.txtres_804.Text)
        ' Each reaction is the sum of its two load shares, -1.5 + 5 = 3.5, 3 + 2 = 5 and 7.5 - 1 =
        ' 6.5, and the total equals the applied 9 + 6 = 15.
        Assert.Contains("Sum of reactions Ri [T] = 15.000", herramienta.txtres_804.Text)

        ' A single beam at the deck centre, A/2, takes every load whole.
        herramienta.btnclt_804.PerformClick()
        ' Only the beams were cleared, so the two loads stay in their grid.
        Agregar(herramienta.btnadd_804, herramienta.txtx_804, "100")
        herramienta.btncalc_804.PerformClick()
        ' With n = 1 and the beam at offset 0, P/n hands each load to the one beam: 9 + 6 = 15.
        Assert.Contains("15.000, ", herramienta.txtres_804.Text)
        Assert.Contains("Sum of reactions Ri [T] = 15.000", herramienta.txtres_804.Text)
    End Sub

    <Fact>
    Public Sub UsDeckIsCheckedAndSharedInInchesAndKips()
        Dim herramienta As distcargasD_804 = Abrir(Function(m) m.menudistcargas)
        Tablero(herramienta, "330", {"48", "126", "204", "282"}, ("26", "80"), ("16", "255"))
        EnUs(Sub() herramienta.btncalc_804.PerformClick())
        ' Offsets from A/2 = 165 in: ±117, ±39, Σ = 30420; 26 k at -85 and 16 k at 90.
        Assert.Contains("13.462, 11.487, 9.513, 7.538, ", herramienta.txtres_804.Text)
        ' For the beam at -117, 26/4·(1 + (-85)(-117)·4/30420) = 15.000 and 16/4·(1 +
        ' 90·(-117)·4/30420) = -1.538, giving 13.462; all four add up to 26 + 16 = 42.
        Assert.Contains("Sum of reactions Ri [k] = 42.000", herramienta.txtres_804.Text)
    End Sub

    <Fact>
    Public Sub OnePressOfCopyPutsTheWholeResultsOnTheClipboard()
        Dim herramienta As distcargasD_804 = Abrir(Function(m) m.menudistcargas)
        Tablero(herramienta, "200", {"100"}, ("9", "100"))
        herramienta.btncalc_804.PerformClick()
        ' Clearing first means the assertion can only pass on text that this press of Copy put
        ' there.
        Clipboard.Clear()
        herramienta.RibbonButton3.PerformClick()
        Assert.Equal(herramienta.txtres_804.Text, Clipboard.GetText)

        ' On the Results tab a press in the note puts the caret there; the next Copy still takes it all.
        herramienta.tabdatos_804.SelectedIndex = 1
        For Each paso In {"OnMouseDown", "OnMouseUp"}
            ' OnMouseDown and OnMouseUp are protected, so they are reached by reflection to give
            ' the note a left click at (20, 5) without a real mouse.
            herramienta.txtres_804.GetType.GetMethod(paso, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(herramienta.txtres_804, {New MouseEventArgs(MouseButtons.Left, 1, 20, 5, 0)})
        Next
        ' Cleared again, so the second Equal proves that the second press copied the whole note.
        Clipboard.Clear()
        herramienta.RibbonButton3.PerformClick()
        Assert.Equal(herramienta.txtres_804.Text, Clipboard.GetText)
    End Sub

    <Fact>
    Public Sub BeamsAndLoadsAreEditedAndDeletedAndAnEmptyPositionAddsNothing()
        Dim herramienta As distcargasD_804 = Abrir(Function(m) m.menudistcargas)
        ' Both grids are cleared so the row counts below start from a known state.
        herramienta.btnclt_804.PerformClick()
        herramienta.btnclt2_804.PerformClick()
        For Each x In {"50", "100", "150"}
            Agregar(herramienta.btnadd_804, herramienta.txtx_804, x)
        Next
        ' An empty position turns the box red and adds no row: three beams still make 5 rows.
        Agregar(herramienta.btnadd_804, herramienta.txtx_804, "")
        Assert.Equal(Color.Red, herramienta.txtx_804.BackColor)
        Assert.Equal(5, herramienta.grid1_804.Rows.Count)

        ' Clicking row 3 brings its 150 back into the box, so the edit below replaces that row
        ' with 180.
        Pulsar(herramienta.grid1_804, 3)
        Assert.Equal("150", herramienta.txtx_804.Text)
        Agregar(herramienta.btnedit_804, herramienta.txtx_804, "180")
        Pulsar(herramienta.grid1_804, 1)
        ' Deleting row 1 (X = 50) moves 100 and 180 up to rows 1 and 2 and drops the count to 4.
        herramienta.btndel_804.PerformClick()
        Assert.Equal(4, herramienta.grid1_804.Rows.Count)
        Assert.Equal({100.0, 180.0}, {herramienta.grid1_804(1, 1), herramienta.grid1_804(2, 1)})

        Agregar(herramienta.btnadd2_804, herramienta.txtp_804, "9", herramienta.txte_804, "150")
        Agregar(herramienta.btnadd2_804, herramienta.txtp_804, "6", herramienta.txte_804, "50")
        ' Row 2 holds the load 6 at 50, which the edit turns into 4 at 60; deleting row 1 then
        ' removes 9 at 150 and leaves that load alone in row 1, with P in column 1 and e in column
        ' 2.
        Pulsar(herramienta.grid2_804, 2)
        Agregar(herramienta.btnedit2_804, herramienta.txtp_804, "4", herramienta.txte_804, "60")
        Pulsar(herramienta.grid2_804, 1)
        herramienta.btndel2_804.PerformClick()
        Assert.Equal(3, herramienta.grid2_804.Rows.Count)
        Assert.Equal({4.0, 60.0}, {herramienta.grid2_804(1, 1), herramienta.grid2_804(1, 2)})
    End Sub

End Class
