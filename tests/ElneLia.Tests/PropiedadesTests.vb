''' <summary>Section properties, with the status bar, tab and chart stand-ins.</summary>
Public Class PropiedadesTests

    <Fact>
    Public Sub HollowRectangleGivesAreaAndInertiasInMksAndUs()
        Dim herramienta As propiedadesD_801 = Abrir(Function(m) m.menupropiedades)
        herramienta.btnsecc1_801.PerformClick()
        ' b1 = 20 cm, h = 30 cm, wall 10 mm: A = 20·30 - 18·28 = 96,
        ' I = (20·30³ - 18·28³)/12 = 12072 and (30·20³ - 28·18³)/12 = 6392.
        herramienta.txtb1_801.Text = "20"
        herramienta.txth_801.Text = "30"
        ' The wall is given in mm, so 10 mm is a 1 cm wall and the hole is 20 - 2 = 18 by 30 - 2 =
        ' 28.
        herramienta.txttw_801.Text = "10"
        herramienta.btncalc_801.PerformClick()
        Dim texto = herramienta.txtres_801.Text
        Assert.Contains("Ax [cm2] = 96.00", texto)
        ' The inertias are printed with a thousands separator and are matched without their
        ' labels.
        Assert.Contains("= 12,072.00", texto)
        Assert.Contains("= 6,392.00", texto)
        Assert.Equal("Results: Available", herramienta.RibbonLabel1.Text)

        ' b1 = 8 in, h = 12 in, wall 0.5 in: A = 96 - 77 = 19, I = 4507/12 and 2371/12.
        herramienta.txtb1_801.Text = "8"
        herramienta.txth_801.Text = "12"
        ' In US units the wall is typed in inches, so 0.5 gives a hole of 7 by 11 and 8·12 - 7·11
        ' = 19.
        herramienta.txttw_801.Text = "0.5"
        EnUs(Sub() herramienta.btncalc_801.PerformClick())
        texto = herramienta.txtres_801.Text
        Assert.Contains("Ax [in2] = 19.00", texto)
        Assert.Contains("= 375.58", texto)
        Assert.Contains("= 197.58", texto)
    End Sub

    <Fact>
    Public Sub BoxWithOverhangingPlatesHasItsWebsBesideTheClearWidth()
        Dim herramienta As propiedadesD_801 = Abrir(Function(m) m.menupropiedades)
        ' The button picks the box section with overhanging plates.
        herramienta.btnsecc6_801.PerformClick()
        ' b1 = 20 cm clear, plates 40 × 1 cm, h = 30 cm, webs 1 cm at 10.5 cm from the centre:
        ' Zy = 40·1·29 + 1·28²/2 = 1552, Zz = 2·1·40²/4 + 2·1·28·10.5 = 1388.
        For Each valor In {(herramienta.txtb1_801, "20"), (herramienta.txtb2_801, "40"), (herramienta.txth_801, "30"),
                           (herramienta.txttf1_801, "10"), (herramienta.txttw_801, "10")}
            ' Both thicknesses are in mm, so 10 is a 1 cm plate and a 1 cm web.
            valor.Item1.Text = valor.Item2
        Next
        herramienta.btncalc_801.PerformClick()
        ' The plate lever 29 is 30 - 1 between plate centres, and the web lever 10.5 is 20/2 +
        ' 1/2, so the webs stand beside the clear width.
        Assert.Contains("Zy [cm3] = 1,552.00", herramienta.txtres_801.Text)
        Assert.Contains("Zz [cm3] = 1,388.00", herramienta.txtres_801.Text)
    End Sub

    <Fact>
    Public Sub InclinedWebBoxGoesThroughItsOwnRoutine()
        Dim herramienta As propiedadesD_801 = Abrir(Function(m) m.menupropiedades)
        herramienta.btnsecc101_801.PerformClick()
        ' delta = 0: flanges 2·10·1, top plate 1·(20 - 9), webs 2·1·47, bottom plate 40·2.
        For Each valor In {(herramienta.txtb1_801, "10"), (herramienta.txtb2_801, "20"), (herramienta.txtb3_801, "40"),
                           (herramienta.txth_801, "50"), (herramienta.txttf1_801, "10"), (herramienta.txttf2_801, "20"),
                           (herramienta.txttw_801, "10"), (herramienta.txtdelta_801, "0"), (herramienta.txtte_801, "10")}
            valor.Item1.Text = valor.Item2
        Next
        herramienta.btncalc_801.PerformClick()
        ' The parts add up to 20 + 11 + 94 + 80 = 205.
        Assert.Contains("Ax [cm2] = 205.00", herramienta.txtres_801.Text)
        Assert.Equal("Results: Available", herramienta.RibbonLabel1.Text)
    End Sub

    <Fact>
    Public Sub AnEmptyOrNegativeDimensionIsMarkedAndNothingIsComputed()
        Dim herramienta As propiedadesD_801 = Abrir(Function(m) m.menupropiedades)
        herramienta.btnsecc1_801.PerformClick()
        herramienta.txtb1_801.Text = ""
        herramienta.txth_801.Text = "30"
        herramienta.txttw_801.Text = "10"
        herramienta.btncalc_801.PerformClick()
        ' An empty box is marked red.
        Assert.Equal(Color.Red, herramienta.txtb1_801.BackColor)
        herramienta.txtb1_801.Text = "-20"
        herramienta.btncalc_801.PerformClick()
        ' A negative value is marked GreenYellow instead, and neither run computes anything.
        Assert.Equal(Color.GreenYellow, herramienta.txtb1_801.BackColor)
        Assert.Equal("Results: Not available", herramienta.RibbonLabel1.Text)
        Assert.DoesNotContain("Ax", herramienta.txtres_801.Text)
    End Sub

End Class
