''' <summary>Earth pressures on a 6 m wall of dense sand (γ = 2 T/m3, φ = 35⁰), δ = θ = β = 0.</summary>
Public Class EmpujesTests

    Private Shared Function Abrir6m() As empujesD_803
        Dim herramienta As empujesD_803 = Abrir(Function(m) m.menuempujes)
        herramienta.txtha_803.Text = "6"
        herramienta.txtdelta_803.Text = "0"
        herramienta.txtteta_803.Text = "0"
        herramienta.combosuelo_803.SelectedItem = "Dense sand"
        herramienta.txtp_803.Text = "2"
        herramienta.txtx1_803.Text = "0"
        Return herramienta
    End Function

    <Fact>
    Public Sub StaticCoulombAndSurchargeResultants()
        Dim herramienta = Abrir6m()
        herramienta.btncalc_803.PerformClick()
        Dim texto = herramienta.txtres_803.Text
        ' Ka = (1 - sin φ)/(1 + sin φ) = 0.27099; R = Ka·γ·H²/2 = 9.756 at H/3 above the base.
        Assert.Contains("Ka (active p.) = 0.271", texto)
        Assert.Contains("1 - R [T/m] = 9.76, z [m] = -4.00", texto)
        ' Uniform surcharge of 2 T/m2 from the wall: R = Ka·p·H = 3.252 at mid-height.
        Assert.Contains("Surcharge resultant forces" & vbLf & "1 - R [T/m] = 3.25, z [m] = -3.00", texto.Replace(vbCr, ""))
        Assert.Equal("Results: Available", herramienta.RibbonLabel1.Text)
        ' The options switch the chart between the static and the surcharge diagrams: peak
        ' pressures Ka·γ·H = 3.252 and Ka·p = 0.542.
        Assert.Equal(3.252, herramienta.ds2_803.X(0), 3)
        herramienta.opcion3_803.Checked = True
        Assert.Equal(0.542, herramienta.ds2_803.X(0), 3)
    End Sub

    <Fact>
    Public Sub UsNoteShowsTheSoilInTheUnitsOfTheDatabase()
        Dim herramienta = Abrir6m()
        EnUs(Sub() herramienta.btncalc_803.PerformClick())
        ' The soil file is read in the active units: 2 k/ft3 and 30 k/ft2, as the file holds them.
        Assert.Contains("(γs [k/ft3] = 2, φ [⁰] = 35, μ = 0.55, c [k/ft2] = 0, σa [k/ft2] = 30)", herramienta.txtres_803.Text)
    End Sub

    <Fact>
    Public Sub SeismicMononobeOkabe()
        Dim herramienta = Abrir6m()
        herramienta.check3_803.Checked = True
        herramienta.txtkh_803.Text = "0.2"
        herramienta.txtkv_803.Text = "0"
        herramienta.btncalc_803.PerformClick()
        ' ψ = atan 0.2: KAE = cos²(φ - ψ) / (cos²ψ·(1 + √(sin φ·sin(φ - ψ)/cos ψ))²) = 0.3956.
        Assert.Contains("Dynamic (total) pressure coefficients" & vbLf & "Ka (active p.) = 0.396",
                        herramienta.txtres_803.Text.Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub AnEmptyHeightIsMarkedAndNothingIsComputed()
        Dim herramienta = Abrir6m()
        herramienta.txtha_803.Text = ""
        herramienta.btncalc_803.PerformClick()
        Assert.Equal(Color.Red, herramienta.txtha_803.BackColor)
        Assert.Equal("Results: Not available", herramienta.RibbonLabel1.Text)
        Assert.DoesNotContain("Ka", herramienta.txtres_803.Text)
    End Sub

End Class
