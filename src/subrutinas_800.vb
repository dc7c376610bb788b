''' <summary>
''' This form only holds calculation routines; none of them reads or writes its controls. Results
''' come back through ByRef arguments or are appended to the ArrayLists passed in, which are never
''' cleared. In the section routines, b1, b2, b3 and h share one length unit, while tf1, tf2, tw and
''' te are entered in a unit ten times smaller, hence every thickness is divided by 10.
''' </summary>
Public Class subrutinas_800

    Private Sub Subrutinas_800_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    'PROPIEDADES DE SECCIONES TRANSVERSALES

    'Seccion 1 :
    Public Sub Prop_secc_1(b1 As Double, b2 As Double, b3 As Double, h As Double, tf1 As Double, tf2 As Double, tw As Double, ByRef sumaarea As Double, ByRef ay As Double, ByRef az As Double, ByRef jtor As Double, ByRef iy As Double, ByRef iz As Double, ByRef ry As Double, ByRef rz As Double, ByRef yct As Double, ByRef ycb As Double, ByRef zct As Double, ByRef zcb As Double, ByRef syu As Double, ByRef syl As Double, ByRef sz As Double, ByRef wxy As Double, ByRef wxz As Double, ByRef zy As Double, ByRef zz As Double, ByRef cw As Double)


        'area total

        'Al ser solo almas se toma los espesores de las alas horizontales como espesor del alma.


        Dim area1 As Double
        Dim area2 As Double
        Dim area3 As Double
        Dim area4 As Double

        ' This is a hollow rectangle of width b1 and height h, with one wall thickness tw/10 for
        ' both plates and webs. The webs fit between the plates. Example: b1 = 20, h = 30, tw = 10
        ' gives a wall of 1, plates of 20, webs of 28 each, and an area of 96. Heights are
        ' measured from the bottom fibre.
        area1 = b1 * (tw / 10)
        area2 = (tw / 10) * (h - (2 * (tw / 10)))
        area3 = (tw / 10) * (h - (2 * (tw / 10)))
        area4 = b1 * (tw / 10)

        sumaarea = area1 + area2 + area3 + area4

        'centroides parciales

        Dim ycg1, ycg2, ycg3, ycg4 As Double

        ycg1 = h - ((tw / 10) / 2)
        ycg2 = ((h - (2 * (tw / 10))) / 2) + (tw / 10)
        ycg3 = ((h - (2 * (tw / 10))) / 2) + (tw / 10)
        ycg4 = (tw / 10) / 2

        'centroide de la totalidad

        Dim moment1, moment2, moment3, moment4 As Double
        Dim vmoment As Double
        Dim ycg As Double

        moment1 = area1 * ycg1
        moment2 = area2 * ycg2
        moment3 = area3 * ycg3
        moment4 = area4 * ycg4

        vmoment = (moment1 + moment2 + moment3 + moment4)

        ' A zero area gives NaN or infinity rather than an exception, and every later output
        ' inherits it.
        ycg = vmoment / sumaarea

        'momentos de inercia parciales

        Dim md1 As Double
        Dim md2 As Double
        Dim md3 As Double
        Dim md4 As Double

        md1 = Math.Abs(ycg - ycg1)
        md2 = Math.Abs(ycg - ycg2)
        md3 = Math.Abs(ycg - ycg3)
        md4 = Math.Abs(ycg - ycg4)

        Dim iig1 As Double
        Dim iig2 As Double
        Dim iig3 As Double
        Dim iig4 As Double

        iig1 = area1 * (md1 ^ 2)
        iig2 = area2 * (md2 ^ 2)
        iig3 = area3 * (md3 ^ 2)
        iig4 = area4 * (md4 ^ 2)

        'momento de inercia total respecto al centroide de la totalidad

        Dim inert1 As Double
        inert1 = iig1 + iig2 + iig3 + iig4

        'momento de inercia en y del cajon: 

        Dim in1 As Double
        Dim in2 As Double
        Dim in3 As Double
        Dim in4 As Double

        in1 = (b1 * ((tw / 10) ^ 3)) / 12
        in2 = ((tw / 10) * ((h - (2 * (tw / 10))) ^ 3)) / 12
        in3 = ((tw / 10) * ((h - (2 * (tw / 10))) ^ 3)) / 12
        in4 = (b1 * ((tw / 10) ^ 3)) / 12

        ' Each part's own inertia is added to its parallel-axis term in inert1.
        iy = in1 + in2 + in3 + in4 + inert1

        'Radio de giro respecto al eje y: 

        ry = Math.Sqrt(iy / sumaarea)

        'modulo elastico de la seccion

        syu = iy / (Math.Abs(h - ycg))
        syl = iy / (Math.Abs(ycg))

        'calculo del centroide horizontal 

        Dim zcg1 As Double

        zcg1 = b1 / 2

        'momentos de inercia parciales

        md2 = Math.Abs((b1 / 2) - ((tw / 10) / 2))
        ' The plates are centred on z, so only the webs get a transfer term, at b1/2 - tw/20 from
        ' the centre.
        md3 = Math.Abs((b1 / 2) - ((tw / 10) / 2))

        iig2 = area2 * (md2 ^ 2)
        iig3 = area3 * (md3 ^ 2)

        inert1 = iig2 + iig3

        'momento de inercia iz total para la seccion
        Dim izp1, izp2, izp3, izp4 As Double

        izp1 = ((tw / 10) * (b1 ^ 3)) / 12
        izp2 = ((h - (2 * (tw / 10))) * ((tw / 10) ^ 3)) / 12
        izp3 = ((h - (2 * (tw / 10))) * ((tw / 10) ^ 3)) / 12
        izp4 = ((tw / 10) * (b1 ^ 3)) / 12

        iz = izp1 + izp2 + izp3 + izp4 + inert1

        'Radio de giro respecto al eje z: 

        rz = Math.Sqrt(iz / sumaarea)

        'modulo elastico de la seccion trasnversal

        sz = iz / Math.Abs(b1 / 2)

        'constante torsional para seccion cajon equivalente de pared delgada: 

        jtor = (4 * (((h - (tw / 10)) * (b1 - (tw / 10))) ^ 2))
        ' This is the Bredt constant 4·A²/(sum of length over thickness) on the wall midline, with
        ' A = (h - t)(b1 - t). Example: A = 29·19 = 551 and the sum is 96, so jtor ≈ 12650.
        jtor = jtor / (2 * (((h - (tw / 10)) / (tw / 10)) + ((b1 - (tw / 10)) / (tw / 10))))
        '                  *pagina 7 excel de la plantilla de analisis de seccion transversal

        'area efectiva de corte

        ay = (b1 - (tw / 10) - (tw / 10)) * ((tw / 10)) * 2
        ' Each shear area counts only the walls parallel to that force, measured clear of the
        ' corners.
        az = (h - (tw / 10) - (tw / 10)) * ((tw / 10)) * 2

        'Centros de corte:
        yct = h / 2
        ycb = h / 2

        zct = b1 / 2
        zcb = b1 / 2

        'Factores de forma para la flexion no uniforme:

        wxy = 2 * ((tw / 10) * ((b1 * h) - (sumaarea)))
        ' b1·h - sumaarea is the enclosed void area.
        wxz = 2 * ((tw / 10) * ((b1 * h) - (sumaarea)))

        'modulos de primer momento: 

        zy = ((b1 * h ^ 2) / 4) - (((b1 - (2 * (tw / 10))) * ((h - (2 * (tw / 10))) ^ 2)) / 4)
        ' This is the outer rectangle b·h²/4 minus the hole. Example: 4500 - 18·784/4 = 972.
        zz = ((h * b1 ^ 2) / 4) - (((h - (2 * (tw / 10))) * ((b1 - (2 * (tw / 10))) ^ 2)) / 4)

        'Constante de alabeo:
        cw = 0


    End Sub


    'SECCION 2

    Public Sub Prop_secc_2(b1 As Double, b2 As Double, b3 As Double, h As Double, tf1 As Double, tf2 As Double, tw As Double, ByRef sumaarea As Double, ByRef ay As Double, ByRef az As Double, ByRef jtor As Double, ByRef iy As Double, ByRef iz As Double, ByRef ry As Double, ByRef rz As Double, ByRef yct As Double, ByRef ycb As Double, ByRef zct As Double, ByRef zcb As Double, ByRef syu As Double, ByRef syl As Double, ByRef sz As Double, ByRef wxy As Double, ByRef wxz As Double, ByRef zy As Double, ByRef zz As Double, ByRef cw As Double)

        'area total:
        sumaarea = b1 * h

        'centroide parcial de la totalidad: 
        Dim ycg As Double
        ycg = h / 2

        'momento de inercia iy total para la seccion

        iy = (b1 * h ^ 3) / 12

        'Radio de giro respecto al eje y: 

        ry = Math.Sqrt(iy / sumaarea)

        'modulo elastico de la seccion

        syu = iy / (Math.Abs(h - ycg))
        syl = iy / (Math.Abs(ycg))

        'centroide horizontal parcial

        Dim zcg As Double
        zcg = b1 / 2

        'momento de inercia iz total para la seccion

        iz = (h * b1 ^ 3) / 12

        'Radio de giro respecto al eje z: 

        rz = Math.Sqrt(iz / sumaarea)

        'modulo elastico de la seccion trasnversal

        sz = iz / (Math.Abs(b1 / 2))

        'constante torsional para seccion cajon equivalente de pared delgada: 

        Dim a_b As Double
        Dim fac_jtor As Double

        ' a_b is the long side over the short side, so it is always at least 1 and the tables
        ' below cover only that range.
        If h > b1 Then
            a_b = h / b1
        Else
            a_b = b1 / h
        End If

        ' This interpolates linearly between tabulated points at 1, 1.2, 1.5, 2, 2.5, 3, 4 and 5,
        ' with a flat 0.333 beyond 5. Example: a_b = 1.35 gives 0.166 + 0.1·0.15 = 0.181.
        If a_b = 1 Then
            fac_jtor = 0.141
        ElseIf a_b <= 1.2 Then
            fac_jtor = ((0.166 - 0.141) / 0.2) * (a_b - 1) + 0.141
        ElseIf a_b <= 1.5 Then
            fac_jtor = ((0.196 - 0.166) / 0.3) * (a_b - 1.2) + 0.166
        ElseIf a_b <= 2 Then
            fac_jtor = (0.229 - 0.196) / (0.5) * (a_b - 1.5) + 0.196
        ElseIf a_b <= 2.5 Then
            fac_jtor = (0.249 - 0.229) / (0.5) * (a_b - 2) + 0.229
        ElseIf a_b <= 3 Then
            fac_jtor = (0.263 - 0.249) / (0.5) * (a_b - 2.5) + 0.249
        ElseIf a_b <= 4 Then
            fac_jtor = (0.281 - 0.263) / (1) * (a_b - 3) + 0.263
        ElseIf a_b <= 5 Then
            fac_jtor = (0.291 - 0.281) / 1 * (a_b - 4) + 0.281
        Else : fac_jtor = 0.333
        End If

        ' jtor is the long side times the cube of the short side. Example: h = 30, b1 = 10 gives
        ' a_b = 3, a factor of 0.263, and jtor = 7890.
        If h > b1 Then
            jtor = fac_jtor * h * b1 ^ 3
        Else
            jtor = fac_jtor * b1 * h ^ 3
        End If

        'area efectiva de corte

        If b1 < h Then
            ' Example: b1 = 10, h = 30 gives an area of 300, az = 200 and ay ≈ 66.7.
            ay = (sumaarea / 1.5) * (b1 / h)
            az = (sumaarea) / 1.5
        Else
            ay = sumaarea / 1.5
            az = (sumaarea / 1.5) * (h / b1)
        End If

        'Centros de corte:
        yct = h / 2
        ycb = h / 2

        zct = b1 / 2
        zcb = b1 / 2

        'Factores de forma para la flexion no uniforme:

        If h > b1 Then
            a_b = h / b1
        Else
            a_b = b1 / h
        End If

        Dim fac_wxy As Double

        ' This uses the same ratio, with the factor falling from 4.81 to 3.44 and a flat 3 beyond
        ' 5. wxy and wxz get the same value.
        If a_b = 1 Then
            fac_wxy = 4.81
        ElseIf a_b <= 1.2 Then
            fac_wxy = ((4.57 - 4.81) / (0.2)) * (a_b - 1) + 4.81
        ElseIf a_b <= 1.5 Then
            fac_wxy = ((4.33 - 4.57) / (0.3)) * (a_b - 1.2) + 4.57
        ElseIf a_b <= 2 Then
            fac_wxy = (4.07 - 4.33) / (0.5) * (a_b - 1.5) + 4.33
        ElseIf a_b <= 2.5 Then
            fac_wxy = (3.88 - 4.07) / (0.5) * (a_b - 2) + 4.07
        ElseIf a_b <= 3 Then
            fac_wxy = (3.75 - 3.88) / (0.5) * (a_b - 2.5) + 3.88
        ElseIf a_b <= 4 Then
            fac_wxy = (3.55 - 3.75) / (1) * (a_b - 3) + 3.75
        ElseIf a_b <= 5 Then
            fac_wxy = (3.44 - 3.55) / (1) * (a_b - 4) + 3.55
        Else
            fac_wxy = 3
        End If

        If h > b1 Then
            wxy = (h * (b1 ^ 2)) / fac_wxy
        Else
            wxy = (b1 * (h ^ 2)) / fac_wxy
        End If
        If h > b1 Then
            wxz = (h * (b1 ^ 2)) / fac_wxy
        Else
            wxz = (b1 * (h ^ 2)) / fac_wxy
        End If

        'modulos de primer momento: 

        zy = ((b1 * h ^ 2) / 4)
        zz = ((h * b1 ^ 2) / 4)

        'Constante de alabeo:
        cw = 0


    End Sub

    'Seccion 3

    Public Sub Prop_secc_3(b1 As Double, b2 As Double, b3 As Double, h As Double, tf1 As Double, tf2 As Double, tw As Double, ByRef sumaarea As Double, ByRef ay As Double, ByRef az As Double, ByRef jtor As Double, ByRef iy As Double, ByRef iz As Double, ByRef ry As Double, ByRef rz As Double, ByRef yct As Double, ByRef ycb As Double, ByRef zct As Double, ByRef zcb As Double, ByRef syu As Double, ByRef syl As Double, ByRef sz As Double, ByRef wxy As Double, ByRef wxz As Double, ByRef zy As Double, ByRef zz As Double, ByRef cw As Double)

        'area total:
        sumaarea = (Math.PI * (b1 ^ 2) / 4) - (Math.PI * ((b1 - (2 * (tw / 10))) ^ 2) / 4)

        'centroide parcial de la totalidad: 
        Dim ycg As Double
        ' This is a circular tube with outer diameter b1 and wall tw/10. Example: b1 = 10, tw = 5
        ' gives an inner diameter of 9, an area of about 14.92, and iy ≈ 168.8. jtor is taken as
        ' 2·iy.
        ycg = 0

        'momento de inercia iy total para la seccion

        iy = (Math.PI * (b1 ^ 4) / 64) - (Math.PI * ((b1 - (2 * (tw / 10))) ^ 4) / 64)

        'Radio de giro respecto al eje y: 

        ry = Math.Sqrt(iy / sumaarea)

        'modulo elastico de la seccion

        syu = iy / (Math.Abs(b1 / 2))
        syl = iy / (Math.Abs(b1 / 2))

        'centroide horizontal parcial

        Dim zcg As Double
        zcg = b1 / 2

        'momento de inercia iz total para la seccion

        iz = (Math.PI * (b1 ^ 4) / 64) - (Math.PI * ((b1 - (2 * (tw / 10))) ^ 4) / 64)

        'Radio de giro respecto al eje z: 

        rz = Math.Sqrt(iz / sumaarea)

        'modulo elastico de la seccion trasnversal

        sz = iz / (Math.Abs(b1 / 2))

        'constante torsional para seccion cajon equivalente de pared delgada: 

        jtor = 2 * iy


        'area efectiva de corte

        ay = sumaarea / 1.7
        ' The shear area is the area over 1.7, the same in both directions.
        az = ay

        'Centros de corte:
        yct = b1 / 2
        ycb = b1 / 2

        zct = b1 / 2
        zcb = b1 / 2

        'Factores de forma para la flexion no uniforme:

        wxy = 2 * ((tw / 10) * ((Math.PI * (b1 ^ 2) / 4) - (sumaarea)))
        ' The void term π·b1²/4 - sumaarea is the area of the inner circle.
        wxz = 2 * ((tw / 10) * ((Math.PI * (b1 ^ 2) / 4) - (sumaarea)))

        'modulos de primer momento: 

        zy = ((b1 ^ 3) - ((b1 - (2 * (tw / 10))) ^ 3)) / 6
        ' zy = (D³ - d³)/6. Example: (1000 - 729)/6 ≈ 45.17.
        zz = zy

        'Constante de alabeo:
        cw = 0


    End Sub

    'Seccion 4
    Public Sub Prop_secc_4(b1 As Double, b2 As Double, b3 As Double, h As Double, tf1 As Double, tf2 As Double, tw As Double, ByRef sumaarea As Double, ByRef ay As Double, ByRef az As Double, ByRef jtor As Double, ByRef iy As Double, ByRef iz As Double, ByRef ry As Double, ByRef rz As Double, ByRef yct As Double, ByRef ycb As Double, ByRef zct As Double, ByRef zcb As Double, ByRef syu As Double, ByRef syl As Double, ByRef sz As Double, ByRef wxy As Double, ByRef wxz As Double, ByRef zy As Double, ByRef zz As Double, ByRef cw As Double)

        'area total:
        sumaarea = Math.PI * (b1 ^ 2) / 4

        'centroide parcial de la totalidad: 
        Dim ycg As Double
        ' This is a solid circle of diameter b1. Example: b1 = 10 gives an area of about 78.54, iy
        ' ≈ 490.9, jtor ≈ 981.7 and zy ≈ 166.7.
        ycg = 0

        'momento de inercia iy total para la seccion

        iy = Math.PI * (b1 ^ 4) / 64

        'Radio de giro respecto al eje y: 

        ry = Math.Sqrt(iy / sumaarea)

        'modulo elastico de la seccion

        syu = iy / (Math.Abs(b1 / 2))
        syl = iy / (Math.Abs(b1 / 2))

        'centroide horizontal parcial

        Dim zcg As Double
        zcg = b1 / 2

        'momento de inercia iz total para la seccion

        iz = Math.PI * (b1 ^ 4) / 64

        'Radio de giro respecto al eje z: 

        rz = Math.Sqrt(iz / sumaarea)

        'modulo elastico de la seccion trasnversal

        sz = iz / (Math.Abs(b1 / 2))

        'constante torsional para seccion cajon equivalente de pared delgada: 

        jtor = Math.PI * (b1 ^ 4) / 32


        'area efectiva de corte

        ay = sumaarea / 1.4
        az = ay

        'Centros de corte:
        yct = b1 / 2
        ycb = b1 / 2

        zct = b1 / 2
        zcb = b1 / 2

        'Factores de forma para la flexion no uniforme:

        wxy = Math.PI * (b1 ^ 3) / 16
        ' πD³/16 is used in both directions.
        wxz = Math.PI * (b1 ^ 3) / 16

        'modulos de primer momento: 

        zy = (b1 ^ 3) / 6
        zz = zy

        'Constante de alabeo:
        cw = 0


    End Sub

    'Seccion 5

    Public Sub Prop_secc_5(b1 As Double, b2 As Double, b3 As Double, h As Double, tf1 As Double, tf2 As Double, tw As Double, ByRef sumaarea As Double, ByRef ay As Double, ByRef az As Double, ByRef jtor As Double, ByRef iy As Double, ByRef iz As Double, ByRef ry As Double, ByRef rz As Double, ByRef yct As Double, ByRef ycb As Double, ByRef zct As Double, ByRef zcb As Double, ByRef syu As Double, ByRef syl As Double, ByRef sz As Double, ByRef wxy As Double, ByRef wxz As Double, ByRef zy As Double, ByRef zz As Double, ByRef cw As Double)

        'area total

        Dim area1 As Double
        Dim area2 As Double
        Dim area3 As Double
        Dim area4 As Double

        ' This box follows Prop_secc_1, except the plates use tf1 and the webs use tw.
        area1 = b1 * (tf1 / 10)
        area2 = (tw / 10) * (h - (2 * (tf1 / 10)))
        area3 = (tw / 10) * (h - (2 * (tf1 / 10)))
        area4 = b1 * (tf1 / 10)

        sumaarea = area1 + area2 + area3 + area4

        'centroides parciales

        Dim ycg1, ycg2, ycg3, ycg4 As Double

        ycg1 = h - ((tf1 / 10) / 2)
        ycg2 = ((h - (2 * (tf1 / 10))) / 2) + (tf1 / 10)
        ycg3 = ((h - (2 * (tf1 / 10))) / 2) + (tf1 / 10)
        ycg4 = (tf1 / 10) / 2

        'centroide de la totalidad

        Dim moment1, moment2, moment3, moment4 As Double
        Dim vmoment As Double
        Dim ycg As Double

        moment1 = area1 * ycg1
        moment2 = area2 * ycg2
        moment3 = area3 * ycg3
        moment4 = area4 * ycg4

        vmoment = (moment1 + moment2 + moment3 + moment4)

        ycg = vmoment / sumaarea

        'momentos de inercia parciales

        Dim md1 As Double
        Dim md2 As Double
        Dim md3 As Double
        Dim md4 As Double

        md1 = Math.Abs(ycg - ycg1)
        md2 = Math.Abs(ycg - ycg2)
        md3 = Math.Abs(ycg - ycg3)
        md4 = Math.Abs(ycg - ycg4)

        Dim iig1 As Double
        Dim iig2 As Double
        Dim iig3 As Double
        Dim iig4 As Double

        iig1 = area1 * (md1 ^ 2)
        iig2 = area2 * (md2 ^ 2)
        iig3 = area3 * (md3 ^ 2)
        iig4 = area4 * (md4 ^ 2)

        'momento de inercia total respecto al centroide de la totalidad

        Dim inert1 As Double
        inert1 = iig1 + iig2 + iig3 + iig4

        'momento de inercia en y del cajon: 

        Dim in1 As Double
        Dim in2 As Double
        Dim in3 As Double
        Dim in4 As Double

        in1 = (b1 * ((tf1 / 10) ^ 3)) / 12
        in2 = ((tw / 10) * ((h - (2 * (tf1 / 10))) ^ 3)) / 12
        in3 = ((tw / 10) * ((h - (2 * (tf1 / 10))) ^ 3)) / 12
        in4 = (b1 * ((tf1 / 10) ^ 3)) / 12

        iy = in1 + in2 + in3 + in4 + inert1

        'Radio de giro respecto al eje y: 

        ry = Math.Sqrt(iy / sumaarea)

        'modulo elastico de la seccion

        syu = iy / (Math.Abs(h - ycg))
        syl = iy / (Math.Abs(ycg))

        'calculo del centroide horizontal 

        Dim zcg1 As Double

        zcg1 = b1 / 2

        'momentos de inercia parciales

        md2 = Math.Abs((b1 / 2) - ((tw / 10) / 2))
        md3 = Math.Abs((b1 / 2) - ((tw / 10) / 2))

        iig2 = area2 * (md2 ^ 2)
        iig3 = area3 * (md3 ^ 2)

        inert1 = iig2 + iig3

        'momento de inercia iz total para la seccion
        Dim izp1, izp2, izp3, izp4 As Double

        izp1 = ((tf1 / 10) * (b1 ^ 3)) / 12
        izp2 = ((h - (2 * (tf1 / 10))) * ((tw / 10) ^ 3)) / 12
        izp3 = ((h - (2 * (tf1 / 10))) * ((tw / 10) ^ 3)) / 12
        izp4 = ((tf1 / 10) * (b1 ^ 3)) / 12

        iz = izp1 + izp2 + izp3 + izp4 + inert1

        'Radio de giro respecto al eje z: 

        rz = Math.Sqrt(iz / sumaarea)

        'modulo elastico de la seccion trasnversal

        sz = iz / (Math.Abs(b1 / 2))

        'constante torsional para seccion cajon equivalente de pared delgada: 

        jtor = (4 * (((h - (tf1 / 10)) * (b1 - (tw / 10))) ^ 2))
        ' This is Bredt with two thicknesses: midline height h - tf1 over tw and midline width b1
        ' - tw over tf1, each counted twice.
        jtor = jtor / (2 * (((h - (tf1 / 10)) / (tw / 10)) + ((b1 - (tw / 10)) / (tf1 / 10))))
        '                  *pagina 7 excel de la plantilla de analisis de seccion transversal


        'area efectiva de corte

        ay = (b1 - (tw / 10) - (tw / 10)) * ((tf1 / 10)) * 2
        az = (h - (tf1 / 10) - (tf1 / 10)) * ((tw / 10)) * 2

        'Centros de corte:
        yct = h / 2
        ycb = h / 2

        zct = b1 / 2
        zcb = b1 / 2

        'Factores de forma para la flexion no uniforme:

        wxy = 2 * ((tf1 / 10) * ((b1 * h) - (sumaarea)))
        ' wxy uses the plate thickness and wxz the web thickness.
        wxz = 2 * ((tw / 10) * ((b1 * h) - (sumaarea)))

        'modulos de primer momento: 

        zy = ((b1 * h ^ 2) / 4) - (((b1 - (2 * (tw / 10))) * ((h - (2 * (tf1 / 10))) ^ 2)) / 4)
        zz = ((h * b1 ^ 2) / 4) - (((h - (2 * (tf1 / 10))) * ((b1 - (2 * (tw / 10))) ^ 2)) / 4)

        'Constante de alabeo:
        cw = 0

    End Sub

    'Seccion 6
    Public Sub Prop_secc_6(b1 As Double, b2 As Double, b3 As Double, h As Double, tf1 As Double, tf2 As Double, tw As Double, ByRef sumaarea As Double, ByRef ay As Double, ByRef az As Double, ByRef jtor As Double, ByRef iy As Double, ByRef iz As Double, ByRef ry As Double, ByRef rz As Double, ByRef yct As Double, ByRef ycb As Double, ByRef zct As Double, ByRef zcb As Double, ByRef syu As Double, ByRef syl As Double, ByRef sz As Double, ByRef wxy As Double, ByRef wxz As Double, ByRef zy As Double, ByRef zz As Double, ByRef cw As Double)


        'area total

        Dim area1 As Double
        Dim area2 As Double
        Dim area3 As Double
        Dim area4 As Double

        ' The plates span the full width b2, and the webs stand just outside the clear width b1,
        ' so their centres lie at b1/2 + tw/20.
        area1 = b2 * (tf1 / 10)
        area2 = (tw / 10) * (h - (2 * (tf1 / 10)))
        area3 = (tw / 10) * (h - (2 * (tf1 / 10)))
        area4 = b2 * (tf1 / 10)

        sumaarea = area1 + area2 + area3 + area4

        'centroides parciales

        Dim ycg1, ycg2, ycg3, ycg4 As Double

        ycg1 = h - ((tf1 / 10) / 2)
        ycg2 = ((h - (2 * (tf1 / 10))) / 2) + (tf1 / 10)
        ycg3 = ((h - (2 * (tf1 / 10))) / 2) + (tf1 / 10)
        ycg4 = (tf1 / 10) / 2

        'centroide de la totalidad

        Dim moment1, moment2, moment3, moment4 As Double
        Dim vmoment As Double
        Dim ycg As Double

        moment1 = area1 * ycg1
        moment2 = area2 * ycg2
        moment3 = area3 * ycg3
        moment4 = area4 * ycg4

        vmoment = (moment1 + moment2 + moment3 + moment4)

        ycg = vmoment / sumaarea

        'momentos de inercia parciales

        Dim md1 As Double
        Dim md2 As Double
        Dim md3 As Double
        Dim md4 As Double

        md1 = Math.Abs(ycg - ycg1)
        md2 = Math.Abs(ycg - ycg2)
        md3 = Math.Abs(ycg - ycg3)
        md4 = Math.Abs(ycg - ycg4)

        Dim iig1 As Double
        Dim iig2 As Double
        Dim iig3 As Double
        Dim iig4 As Double

        iig1 = area1 * (md1 ^ 2)
        iig2 = area2 * (md2 ^ 2)
        iig3 = area3 * (md3 ^ 2)
        iig4 = area4 * (md4 ^ 2)

        'momento de inercia total respecto al centroide de la totalidad

        Dim inert1 As Double
        inert1 = iig1 + iig2 + iig3 + iig4

        'momento de inercia en y del cajon: 

        Dim in1 As Double
        Dim in2 As Double
        Dim in3 As Double
        Dim in4 As Double

        in1 = (b2 * ((tf1 / 10) ^ 3)) / 12
        in2 = ((tw / 10) * ((h - (2 * (tf1 / 10))) ^ 3)) / 12
        in3 = ((tw / 10) * ((h - (2 * (tf1 / 10))) ^ 3)) / 12
        in4 = (b2 * ((tf1 / 10) ^ 3)) / 12

        iy = in1 + in2 + in3 + in4 + inert1

        'Radio de giro respecto al eje y: 

        ry = Math.Sqrt(iy / sumaarea)

        'modulo elastico de la seccion

        syu = iy / (Math.Abs(h - ycg))
        syl = iy / (Math.Abs(ycg))

        'calculo del centroide horizontal 

        Dim zcg1 As Double

        zcg1 = b2 / 2

        'momentos de inercia parciales

        md2 = Math.Abs((b1 / 2) + ((tw / 10) / 2))
        md3 = Math.Abs((b1 / 2) + ((tw / 10) / 2))

        iig2 = area2 * (md2 ^ 2)
        iig3 = area3 * (md3 ^ 2)

        inert1 = iig2 + iig3

        'momento de inercia iz total para la seccion
        Dim izp1, izp2, izp3, izp4 As Double

        izp1 = ((tf1 / 10) * (b2 ^ 3)) / 12
        izp2 = ((h - (2 * (tf1 / 10))) * ((tw / 10) ^ 3)) / 12
        izp3 = ((h - (2 * (tf1 / 10))) * ((tw / 10) ^ 3)) / 12
        izp4 = ((tf1 / 10) * (b2 ^ 3)) / 12

        iz = izp1 + izp2 + izp3 + izp4 + inert1

        'Radio de giro respecto al eje z: 

        rz = Math.Sqrt(iz / sumaarea)

        'modulo elastico de la seccion trasnversal

        sz = iz / (Math.Abs(b2 / 2))

        'constante torsional para seccion cajon equivalente de pared delgada: 

        jtor = (4 * (((h - (tf1 / 10)) * (b1 + (tw / 10))) ^ 2))
        ' The closed-cell midline width is b1 + tw. The next statement adds the plate outstands
        ' beyond the webs, b2 - b1 - 2·tw, as open strips.
        jtor = jtor / (2 * (((h - (tf1 / 10)) / (tw / 10)) + ((b1 + (tw / 10)) / (tf1 / 10))))

        'seccion segun caso * pagina 7 excel de la plantilla de analisis de seccion transversal

        jtor = jtor + ((4 / 3) * ((b2 - b1 - (2 * (tw / 10))) * ((tf1 / 10) ^ 3)))

        'area efectiva de corte

        ay = 2 * (b2 * (tf1 / 10))
        az = (h - (tf1 / 10) - (tf1 / 10)) * ((tw / 10)) * 2

        'Centros de corte:
        yct = h / 2
        ycb = h / 2

        zct = b2 / 2
        zcb = b2 / 2

        'Factores de forma para la flexion no uniforme:

        wxy = 2 * ((tf1 / 10) * ((b1 * (h - (tf1 / 10) - (tf1 / 10)))))
        wxz = 2 * ((tw / 10) * ((b1 * (h - (tf1 / 10) - (tf1 / 10)))))

        'modulos de primer momento: 

        zy = ((b2 * h ^ 2) / 4) - (((b2 - (2 * (tw / 10))) * ((h - (2 * (tf1 / 10))) ^ 2)) / 4)
        ' The plates span b2; the webs stand beside the clear width b1, at b1/2 + tw/20.
        zz = 2 * ((tf1 / 10) * (b2 ^ 2) / 4) + ((2 * ((h - (2 * (tf1 / 10))) * (tw / 10))) * ((0.5 * b1) + (0.5 * (tw / 10))))

        'Constante de alabeo:
        cw = 0

    End Sub
    'Seccion 7
    Public Sub Prop_secc_7(b1 As Double, b2 As Double, b3 As Double, h As Double, tf1 As Double, tf2 As Double, tw As Double, ByRef sumaarea As Double, ByRef ay As Double, ByRef az As Double, ByRef jtor As Double, ByRef iy As Double, ByRef iz As Double, ByRef ry As Double, ByRef rz As Double, ByRef yct As Double, ByRef ycb As Double, ByRef zct As Double, ByRef zcb As Double, ByRef syu As Double, ByRef syl As Double, ByRef sz As Double, ByRef wxy As Double, ByRef wxz As Double, ByRef zy As Double, ByRef zz As Double, ByRef cw As Double)

        'area total

        Dim area1 As Double
        Dim area2 As Double
        Dim area3 As Double
        Dim area4 As Double

        ' This box has a top plate b1 × tf1, a bottom plate b3 × tf2, and webs tw spaced a clear
        ' b2 apart, so ycg is not at mid-height.
        area1 = b1 * (tf1 / 10)
        area2 = (tw / 10) * (h - (tf1 / 10) - (tf2 / 10))
        area3 = (tw / 10) * (h - (tf1 / 10) - (tf2 / 10))
        area4 = b3 * (tf2 / 10)

        sumaarea = area1 + area2 + area3 + area4

        'centroides parciales

        Dim ycg1, ycg2, ycg3, ycg4 As Double

        ycg1 = h - ((tf1 / 10) / 2)
        ycg2 = ((h - (tf1 / 10) - (tf2 / 10)) / 2) + (tf2 / 10)
        ycg3 = ((h - (tf1 / 10) - (tf2 / 10)) / 2) + (tf2 / 10)
        ycg4 = (tf2 / 10) / 2

        'centroide de la totalidad

        Dim moment1, moment2, moment3, moment4 As Double
        Dim vmoment As Double
        Dim ycg As Double

        moment1 = area1 * ycg1
        moment2 = area2 * ycg2
        moment3 = area3 * ycg3
        moment4 = area4 * ycg4

        vmoment = (moment1 + moment2 + moment3 + moment4)

        ycg = vmoment / sumaarea

        'momentos de inercia parciales

        Dim md1 As Double
        Dim md2 As Double
        Dim md3 As Double
        Dim md4 As Double

        md1 = Math.Abs(ycg - ycg1)
        md2 = Math.Abs(ycg - ycg2)
        md3 = Math.Abs(ycg - ycg3)
        md4 = Math.Abs(ycg - ycg4)

        Dim iig1 As Double
        Dim iig2 As Double
        Dim iig3 As Double
        Dim iig4 As Double

        iig1 = area1 * (md1 ^ 2)
        iig2 = area2 * (md2 ^ 2)
        iig3 = area3 * (md3 ^ 2)
        iig4 = area4 * (md4 ^ 2)

        'momento de inercia total respecto al centroide de la totalidad

        Dim inert1 As Double
        inert1 = iig1 + iig2 + iig3 + iig4

        'momento de inercia en y del cajon: 

        Dim in1 As Double
        Dim in2 As Double
        Dim in3 As Double
        Dim in4 As Double

        in1 = (b1 * ((tf1 / 10) ^ 3)) / 12
        in2 = ((tw / 10) * ((h - (tf1 / 10) - (tf2 / 10)) ^ 3)) / 12
        in3 = ((tw / 10) * ((h - (tf1 / 10) - (tf2 / 10)) ^ 3)) / 12
        in4 = (b3 * ((tf2 / 10) ^ 3)) / 12

        iy = in1 + in2 + in3 + in4 + inert1

        'Radio de giro respecto al eje y: 

        ry = Math.Sqrt(iy / sumaarea)

        'modulo elastico de la seccion

        syu = iy / (Math.Abs(h - ycg))
        syl = iy / (Math.Abs(ycg))

        'calculo del centroide horizontal 

        Dim zcg1 As Double

        zcg1 = b3 / 2

        'momentos de inercia parciales

        md2 = Math.Abs((b2 / 2) + ((tw / 10) / 2))
        md3 = Math.Abs((b2 / 2) + ((tw / 10) / 2))

        iig2 = area2 * (md2 ^ 2)
        iig3 = area3 * (md3 ^ 2)

        inert1 = iig2 + iig3

        'momento de inercia iz total para la seccion
        Dim izp1, izp2, izp3, izp4 As Double

        izp1 = ((tf1 / 10) * (b1 ^ 3)) / 12
        izp2 = ((h - (tf1 / 10) - (tf2 / 10)) * ((tw / 10) ^ 3)) / 12
        izp3 = ((h - (tf1 / 10) - (tf2 / 10)) * ((tw / 10) ^ 3)) / 12
        izp4 = ((tf2 / 10) * (b3 ^ 3)) / 12

        iz = izp1 + izp2 + izp3 + izp4 + inert1

        'Radio de giro respecto al eje z: 

        rz = Math.Sqrt(iz / sumaarea)

        'modulo elastico de la seccion trasnversal

        If b1 > b3 Then
            ' The wider plate sets the extreme fibre in z.
            sz = iz / (Math.Abs(b1 / 2))
        Else
            sz = iz / (Math.Abs(b3 / 2))
        End If

        'constante torsional para seccion cajon equivalente de pared delgada: 

        jtor = (4 * (((h - (0.5 * (tf1 / 10)) - (0.5 * (tf2 / 10))) * (b2 + (tw / 10))) ^ 2))
        ' This is Bredt with midline height h - tf1/2 - tf2/2 and the average plate thickness (tf1
        ' + tf2)/2.
        jtor = jtor / (2 * (((h - (0.5 * (tf1 / 10)) - (0.5 * (tf2 / 10))) / (tw / 10)) + ((b2 + (tw / 10)) / (0.5 * (tf1 + tf2) / 10))))

        'seccion segun caso * pagina 7 excel de la plantilla de analisis de seccion transversal

        jtor = jtor + ((2 / 3) * ((b1 - b2 - (2 * (tw / 10))) * ((tf1 / 10) ^ 3)))

        ' The outstands of each plate beyond the webs are added as open strips, 2/3·width·t³.
        jtor = jtor + ((2 / 3) * ((b3 - b2 - (2 * (tw / 10))) * ((tf2 / 10) ^ 3)))

        'area efectiva de corte

        ay = (b1 * (tf1 / 10)) + (b3 * (tf2 / 10))
        az = (h - (tf1 / 10) - (tf2 / 10)) * ((tw / 10)) * 2

        'Centros de corte:
        yct = iy / syu
        ' Because syu and syl were formed as iy over the fibre distances, these give back |h -
        ' ycg| and |ycg| rather than h/2.
        ycb = iy / syl

        zct = b1 / 2
        zcb = b3 / 2

        'Factores de forma para la flexion no uniforme:

        If tf1 > tf2 Then
            ' The thicker plate governs wxy.
            wxy = 2 * ((tf1 / 10) * ((b2 * ((h - (tf1 / 10) - (tf2 / 10))))))
        Else
            wxy = 2 * ((tf2 / 10) * ((b2 * ((h - (tf1 / 10) - (tf2 / 10))))))
        End If

        wxz = 2 * ((tw / 10) * ((b2 * ((h - (tf1 / 10) - (tf2 / 10))))))

        'modulos de primer momento: 
        Dim ymed As Double
        ' This is the plastic neutral axis height from the bottom. It equates the area above and
        ' below the axis, assuming the axis lies in the webs: b3·tf2 + 2·tw·(y - tf2) = b1·tf1 +
        ' 2·tw·(h - tf1 - y), with thicknesses in tenths. The result holds only while y lies
        ' between tf2/10 and h - tf1/10.
        ymed = ((2 * h * (tw / 10)) + (b1 * (tf1 / 10)) - (b3 * (tf2 / 10)) - (2 * ((tf1 - tf2) / 10) * (tw / 10))) / (4 * (tw / 10))

        ' zy sums each part's area times its lever arm to ymed. The web pieces above and below
        ' ymed use half their height as the arm.
        zy = ((b1 * (tf1 / 10)) * (h - ymed - (0.5 * (tf1 / 10)))) + ((2 * (tw / 10)) * (h - ymed - (tf1 / 10)) * (0.5 * (h - ymed - (tf1 / 10)))) + ((b3 * (tf2 / 10)) * (ymed - (0.5 * (tf2 / 10)))) + ((2 * (tw / 10)) * (ymed - (tf2 / 10)) * (0.5 * (ymed - (tf2 / 10))))
        zz = ((tf1 / 10) * (b1 ^ 2) / 4) + ((2 * ((h - (tf1 / 10) - (tf2 / 10)) * (tw / 10))) * ((0.5 * b2) + (0.5 * (tw / 10)))) + ((tf2 / 10) * (b3 ^ 2) / 4)

        'Constante de alabeo:
        cw = 0
    End Sub

    'Seccion 8

    Public Sub Prop_secc_8(b1 As Double, b2 As Double, b3 As Double, h As Double, tf1 As Double, tf2 As Double, tw As Double, ByRef sumaarea As Double, ByRef ay As Double, ByRef az As Double, ByRef jtor As Double, ByRef iy As Double, ByRef iz As Double, ByRef ry As Double, ByRef rz As Double, ByRef yct As Double, ByRef ycb As Double, ByRef zct As Double, ByRef zcb As Double, ByRef syu As Double, ByRef syl As Double, ByRef sz As Double, ByRef wxy As Double, ByRef wxz As Double, ByRef zy As Double, ByRef zz As Double, ByRef cw As Double)

        'area total

        Dim area1 As Double
        Dim area2 As Double
        Dim area3 As Double
        Dim area4 As Double

        area1 = b1 * (tf1 / 10)
        area2 = (tw / 10) * (((h) - (2 * (tf1 / 10))))
        area3 = 0
        area4 = b1 * (tf1 / 10)

        sumaarea = area1 + area2 + area3 + area4

        'centroides parciales

        Dim ycg1, ycg2, ycg3, ycg4 As Double

        ycg1 = h - ((tf1 / 10) / 2)
        ycg2 = ((h - (2 * (tf1 / 10))) / 2) + (tf1 / 10)
        ycg3 = 0
        ycg4 = (tf1 / 10) / 2

        'centroide de la totalidad

        Dim moment1, moment2, moment3, moment4 As Double
        Dim vmoment As Double
        Dim ycg As Double

        moment1 = area1 * ycg1
        moment2 = area2 * ycg2
        moment3 = area3 * ycg3
        moment4 = area4 * ycg4

        vmoment = (moment1 + moment2 + moment3 + moment4)

        ycg = vmoment / sumaarea

        'momentos de inercia parciales

        Dim md1 As Double
        Dim md2 As Double
        Dim md3 As Double
        Dim md4 As Double

        md1 = Math.Abs(ycg - ycg1)
        md2 = Math.Abs(ycg - ycg2)
        md3 = 0
        md4 = Math.Abs(ycg - ycg4)

        Dim iig1 As Double
        Dim iig2 As Double
        Dim iig3 As Double
        Dim iig4 As Double

        iig1 = area1 * (md1 ^ 2)
        iig2 = area2 * (md2 ^ 2)
        iig3 = area3 * (md3 ^ 2)
        iig4 = area4 * (md4 ^ 2)

        'momento de inercia total respecto al centroide de la totalidad

        Dim inert1 As Double
        inert1 = iig1 + iig2 + iig3 + iig4

        'momento de inercia en y: 

        Dim in1 As Double
        Dim in2 As Double
        Dim in3 As Double
        Dim in4 As Double

        in1 = (b1 * ((tf1 / 10) ^ 3)) / 12
        in2 = ((tw / 10) * ((h - (2 * (tf1 / 10))) ^ 3)) / 12
        in3 = 0
        in4 = (b1 * ((tf1 / 10) ^ 3)) / 12

        iy = in1 + in2 + in3 + in4 + inert1

        'Radio de giro respecto al eje y: 

        ry = Math.Sqrt(iy / sumaarea)

        'modulo elastico de la seccion

        syu = iy / (Math.Abs(h - ycg))
        syl = iy / (Math.Abs(ycg))

        'calculo del centroide horizontal 

        Dim zcg1 As Double

        zcg1 = b1 / 2

        'momento de inercia iz total para la seccion
        Dim izp1, izp2, izp3, izp4 As Double

        izp1 = ((tf1 / 10) * (b1 ^ 3)) / 12
        izp2 = ((h - (2 * (tf1 / 10))) * ((tw / 10) ^ 3)) / 12
        izp3 = 0
        izp4 = ((tf1 / 10) * (b1 ^ 3)) / 12

        ' There are no transfer terms here, because every part is centred on the web.
        iz = izp1 + izp2 + izp3 + izp4

        'Radio de giro respecto al eje z: 

        rz = Math.Sqrt(iz / sumaarea)

        'modulo elastico de la seccion trasnversal

        sz = iz / (Math.Abs(b1 / 2))

        'constante torsional para seccion cajon equivalente de pared delgada: 

        jtor = ((2 * ((b1 * (tf1 / 10) ^ 3)) + ((h - (2 * (tf1 / 10))) * ((tw / 10) ^ 3))))
        ' This is the open-section sum of b·t³/3.
        jtor = jtor / 3

        'area efectiva de corte

        ay = 2 * (b1 * (tf1 / 10))
        az = (h - (tf1 / 10) - (tf1 / 10)) * ((tw / 10))

        'Centros de corte:
        yct = h / 2
        ycb = h / 2

        zct = b1 / 2
        zcb = b1 / 2

        'Factores de forma para la flexion no uniforme:

        wxy = jtor / (tf1 / 10)
        wxz = jtor / (tw / 10)

        'modulos de primer momento: 

        zy = ((b1 * (h ^ 2)) / 4) - ((b1 - (tw / 10)) * ((h - (2 * (tf1 / 10))) ^ 2)) / 4
        zz = 2 * ((tf1 / 10) * (b1 ^ 2) / 4) + (((h - (2 * (tf1 / 10))) * ((tw / 10)) ^ 2) / 4)

        'REALIZADA SEGUN MANUAL
        'Constante de alabeo:
        cw = ((h - (tf1 / 10)) ^ 2) * iz / 4

    End Sub


    'Seccion 9

    Public Sub Prop_secc_9(b1 As Double, b2 As Double, b3 As Double, h As Double, tf1 As Double, tf2 As Double, tw As Double, ByRef sumaarea As Double, ByRef ay As Double, ByRef az As Double, ByRef jtor As Double, ByRef iy As Double, ByRef iz As Double, ByRef ry As Double, ByRef rz As Double, ByRef yct As Double, ByRef ycb As Double, ByRef zct As Double, ByRef zcb As Double, ByRef syu As Double, ByRef syl As Double, ByRef sz As Double, ByRef wxy As Double, ByRef wxz As Double, ByRef zy As Double, ByRef zz As Double, ByRef cw As Double)

        'area total

        Dim area1 As Double
        Dim area2 As Double
        Dim area3 As Double
        Dim area4 As Double

        area1 = b1 * (tf1 / 10)
        area2 = (tw / 10) * (((h) - (tf1 / 10) - (tf2 / 10)))
        area3 = 0
        area4 = b2 * (tf2 / 10)

        sumaarea = area1 + area2 + area3 + area4

        'centroides parciales

        Dim ycg1, ycg2, ycg3, ycg4 As Double

        ycg1 = h - ((tf1 / 10) / 2)
        ycg2 = ((h - (tf1 / 10) - (tf2 / 10)) / 2) + ((tf2 / 10))
        ycg3 = 0
        ycg4 = (tf2 / 10) / 2

        'centroide de la totalidad

        Dim moment1, moment2, moment3, moment4 As Double
        Dim vmoment As Double
        Dim ycg As Double

        moment1 = area1 * ycg1
        moment2 = area2 * ycg2
        moment3 = area3 * ycg3
        moment4 = area4 * ycg4

        vmoment = (moment1 + moment2 + moment3 + moment4)

        ycg = vmoment / sumaarea

        'momentos de inercia parciales

        Dim md1 As Double
        Dim md2 As Double
        Dim md3 As Double
        Dim md4 As Double

        md1 = Math.Abs(ycg - ycg1)
        md2 = Math.Abs(ycg - ycg2)
        md3 = 0
        md4 = Math.Abs(ycg - ycg4)

        Dim iig1 As Double
        Dim iig2 As Double
        Dim iig3 As Double
        Dim iig4 As Double

        iig1 = area1 * (md1 ^ 2)
        iig2 = area2 * (md2 ^ 2)
        iig3 = area3 * (md3 ^ 2)
        iig4 = area4 * (md4 ^ 2)

        'momento de inercia total respecto al centroide de la totalidad

        Dim inert1 As Double
        inert1 = iig1 + iig2 + iig3 + iig4

        'momento de inercia en y del cajon: 

        Dim in1 As Double
        Dim in2 As Double
        Dim in3 As Double
        Dim in4 As Double

        in1 = (b1 * ((tf1 / 10) ^ 3)) / 12
        in2 = ((tw / 10) * ((h - (tf1 / 10) - (tf2 / 10)) ^ 3)) / 12
        in3 = 0
        in4 = (b2 * ((tf2 / 10) ^ 3)) / 12

        iy = in1 + in2 + in3 + in4 + inert1

        'Radio de giro respecto al eje y: 

        ry = Math.Sqrt(iy / sumaarea)

        'modulo elastico de la seccion

        syu = iy / (Math.Abs(h - ycg))
        syl = iy / (Math.Abs(ycg))

        'calculo del centroide horizontal 

        Dim zcg1 As Double

        zcg1 = b2 / 2

        'momento de inercia iz total para la seccion
        Dim izp1, izp2, izp3, izp4 As Double

        izp1 = ((tf1 / 10) * (b1 ^ 3)) / 12
        izp2 = ((h - (tf1 / 10) - (tf2 / 10)) * ((tw / 10) ^ 3)) / 12
        izp3 = 0
        izp4 = ((tf2 / 10) * (b2 ^ 3)) / 12

        iz = izp1 + izp2 + izp3 + izp4

        'Radio de giro respecto al eje z: 

        rz = Math.Sqrt(iz / sumaarea)

        'modulo elastico de la seccion trasnversal

        If b1 > b2 Then
            sz = iz / (Math.Abs(b1 / 2))
        Else
            sz = iz / (Math.Abs(b2 / 2))
        End If

        'constante torsional para seccion cajon equivalente de pared delgada: 


        jtor = (((b1 * ((tf1 / 10) ^ 3)) + ((b2 * ((tf2 / 10) ^ 3))) + ((((h - (tf1 / 10) - (tf2 / 10)) * ((tw / 10) ^ 3)))))) / 3

        'area efectiva de corte

        ay = (b1 * (tf1 / 10)) + (b2 * (tf2 / 10))
        az = (h - (tf1 / 10) - (tf2 / 10)) * ((tw / 10))

        'Centros de corte:
        yct = iy / syu
        ' These return the fibre distances |h - ycg| and |ycg|, as in Prop_secc_7.
        ycb = iy / syl

        zct = b1 / 2
        zcb = b2 / 2

        'Factores de forma para la flexion no uniforme:

        If tf1 > tf2 Then
            wxy = jtor / (tf1 / 10)
        Else
            ' The thicker flange governs wxy.
            wxy = jtor / (tf2 / 10)
        End If

        wxz = jtor / (tw / 10)

        'modulos de primer momento: 

        Dim ymed As Double

        ' This is the same area balance as in Prop_secc_7 but with one web: b2·tf2 + tw·(y - tf2)
        ' = b1·tf1 + tw·(h - tf1 - y).
        ymed = ((h * (tw / 10)) + (b1 * (tf1 / 10)) - (b2 * (tf2 / 10)) - ((tf1 - tf2) / 10 * (tw / 10))) / (2 * (tw / 10))

        zy = ((b1 * (tf1 / 10)) * (h - ymed - (0.5 * (tf1 / 10)))) + ((tw / 10) * (h - ymed - (tf1 / 10)) * (0.5 * (h - ymed - (tf1 / 10)))) + ((b2 * (tf2 / 10)) * (ymed - (0.5 * (tf2 / 10)))) + ((tw / 10) * (ymed - (tf2 / 10)) * (0.5 * (ymed - (tf2 / 10))))
        zz = ((tf1 / 10) * (b1 ^ 2) / 4) + ((((h - (tf1 / 10) - (tf2 / 10)) * ((tw / 10)) ^ 2) / 4)) + ((tf2 / 10) * (b2 ^ 2) / 4)

        'Constante de alabeo:
        cw = (1 / 12) * ((h - (0.5 * (tf1 / 10)) - (0.5 * (tf2 / 10))) ^ 2) * (b1 ^ 3) * (tf1 / 10) * (1 / (1 + ((b1 / b2) ^ 3) * ((tf1) / (tf2))))
    End Sub


    'Seccion 10, ALAS INCLINADAS


    Public Sub Prop_secc_101(b1 As Double, b2 As Double, b3 As Double, h As Double, tf1 As Double, tf2 As Double, tw As Double, delta As Double, te As Double, ByRef sumaarea As Double, ByRef ay As Double, ByRef az As Double, ByRef jtor As Double, ByRef iy As Double, ByRef iz As Double, ByRef ry As Double, ByRef rz As Double, ByRef yct As Double, ByRef ycb As Double, ByRef zct As Double, ByRef zcb As Double, ByRef syu As Double, ByRef syl As Double, ByRef sz As Double, ByRef wxy As Double, ByRef wxz As Double)


        'NOTA: ESTOS CACULOS FUERON REALIZADOS SEGUN LA PLATILLA DE EXCEL, ESTOS NO COINCIDEN CON LAS PROPIEDADESDE SECCION DEL SCDS. 

        'area total

        Dim area1 As Double
        Dim area2 As Double
        Dim area3 As Double
        Dim area4 As Double
        Dim area5 As Double

        ' This box has webs inclined delta degrees from vertical, two top flange pieces b1 × tf1,
        ' a top plate of thickness te between them, and a bottom plate b3 × tf2. This routine has
        ' no zy, zz or cw outputs.
        area1 = 2 * (b1 * (tf1 / 10))
        ' The top plate width is the spread between the web tops, b2 + 2·hw·tan(delta), less b1 -
        ' tw.
        area2 = (te / 10) * (b2 + (2 * (((h - (tf1 / 10) - (tf2 / 10))) * Math.Tan(delta * (Math.PI / 180)))) - (b1 - (tw / 10)))
        ' The inclined web length is hw/cos(delta).
        area3 = (tw / 10) * ((h - (tf1 / 10) - (tf2 / 10)) / Math.Cos(delta * (Math.PI / 180)))
        area4 = (tw / 10) * ((h - (tf1 / 10) - (tf2 / 10)) / Math.Cos(delta * (Math.PI / 180)))
        area5 = (b3 * (tf2 / 10))

        sumaarea = area1 + area2 + area3 + area4 + area5

        'centroides parciales

        Dim ycg1, ycg2, ycg3, ycg4, ycg5 As Double

        ycg1 = h - ((tf1 / 10) / 2)
        ycg2 = (h - (tf1 / 10)) + (((te / 10) / 2))

        'disnciciones para y,z

        ycg3 = 0
        ycg4 = 0

        ycg3 = ((h - (tf1 / 10) - (tf2 / 10)) / 2) + ((tf2 / 10))
        ycg4 = ((h - (tf1 / 10) - (tf2 / 10)) / 2) + ((tf2 / 10))


        ycg5 = (tf2 / 10) / 2

        'centroide de la totalidad

        Dim moment1, moment2, moment3, moment4, moment5 As Double
        Dim vmoment As Double
        Dim ycg As Double

        moment1 = area1 * ycg1
        moment2 = area2 * ycg2
        moment3 = area3 * ycg3
        moment4 = area4 * ycg4
        moment5 = area5 * ycg5

        vmoment = (moment1 + moment2 + moment3 + moment4 + moment5)

        ycg = vmoment / sumaarea

        'momentos de inercia parciales

        Dim md1 As Double
        Dim md2 As Double
        Dim md3 As Double
        Dim md4 As Double
        Dim md5 As Double

        md1 = Math.Abs(ycg - ycg1)
        md2 = Math.Abs(ycg - ycg2)
        md3 = Math.Abs(ycg - ycg3)
        md4 = Math.Abs(ycg - ycg4)
        md5 = Math.Abs(ycg - ycg5)

        Dim iig1 As Double
        Dim iig2 As Double
        Dim iig3 As Double
        Dim iig4 As Double
        Dim iig5 As Double

        iig1 = area1 * (md1 ^ 2)
        iig2 = area2 * (md2 ^ 2)
        iig3 = area3 * (md3 ^ 2)
        iig4 = area4 * (md4 ^ 2)
        iig5 = area5 * (md5 ^ 2)

        'momento de inercia total respecto al centroide de la totalidad

        Dim inert1 As Double
        inert1 = iig1 + iig2 + iig3 + iig4 + iig5

        'momento de inercia en y: 

        Dim in1 As Double
        Dim in2 As Double
        Dim in3 As Double
        Dim in4 As Double
        Dim in5 As Double

        in1 = 2 * ((b1 * ((tf1 / 10) ^ 3)) / 12)
        in2 = ((b2 + (2 * (((h - (tf1 / 10) - (tf2 / 10))) * Math.Tan(delta * (Math.PI / 180)))) - (b1 - (tw / 10))) * ((te / 10) ^ 3)) / 12
        in3 = (((tw / 10) * (((h - (tf1 / 10) - (tf2 / 10)) / Math.Cos(delta * (Math.PI / 180))) ^ 3)) / 12)
        in4 = (((tw / 10) * (((h - (tf1 / 10) - (tf2 / 10)) / Math.Cos(delta * (Math.PI / 180))) ^ 3)) / 12)
        in5 = ((b3 * ((tf2 / 10) ^ 3)) / 12)

        iy = in1 + in2 + in3 + in4 + in5 + inert1

        'Radio de giro respecto al eje y: 

        ry = Math.Sqrt(iy / sumaarea)

        'modulo elastico de la seccion

        syu = iy / (Math.Abs(h - ycg))
        syl = iy / (Math.Abs(ycg))

        'calculo del centroide horizontal 

        Dim zcg1 As Double

        zcg1 = (b3 / 2)

        'momentos de inercia parciales

        md1 = Math.Abs((b2 / 2) + ((h - (tf1 / 10) - (tf2 / 10)) * Math.Tan(delta * (Math.PI / 180))) + ((tw / 10) / 2))
        ' For iz, the flange pieces and the webs get transfer terms. The web offset uses half the
        ' spread, 0.5·hw·tan(delta). The plates are centred and get none.
        md3 = Math.Abs((b2 / 2) + (((0.5 * (h - (tf1 / 10) - (tf2 / 10))) * Math.Tan(delta * (Math.PI / 180)))) + ((tw / 10) / 2))
        md4 = Math.Abs((b2 / 2) + (((0.5 * (h - (tf1 / 10) - (tf2 / 10))) * Math.Tan(delta * (Math.PI / 180)))) + ((tw / 10) / 2))


        iig1 = area1 * (md1 ^ 2)
        iig3 = area3 * (md3 ^ 2)
        iig4 = area4 * (md4 ^ 2)


        inert1 = iig1 + iig3 + iig4

        'momento de inercia iz total para la seccion
        Dim izp1, izp2, izp3, izp4, izp5 As Double

        izp1 = 2 * ((tf1 / 10) * (b1 ^ 3) / 12)
        izp2 = ((te / 10) * ((b2 + (2 * (((h - (tf1 / 10) - (tf2 / 10))) * Math.Tan(delta * (Math.PI / 180)))) - (b1 - (tw / 10))) ^ 3) / 12)
        izp3 = (((h - (tf1 / 10) - (tf2 / 10)) / Math.Cos(delta * (Math.PI / 180))) * ((tw / 10) ^ 3) / 12)
        izp4 = (((h - (tf1 / 10) - (tf2 / 10)) / Math.Cos(delta * (Math.PI / 180))) * ((tw / 10) ^ 3) / 12)
        izp5 = ((tf2 / 10) * (b3 ^ 3) / 12)

        iz = izp1 + izp2 + izp3 + izp4 + izp5 + inert1

        'Radio de giro respecto al eje z: 

        rz = Math.Sqrt(iz / sumaarea)

        'modulo elastico de la seccion trasnversal

        If (b2 + (2 * ((h - (tf1 / 10) - (tf2 / 10)) * Math.Tan(delta * (Math.PI / 180)))) - (b1 - (tw / 10))) + (2 * b1) > b3 Then
            ' The extreme fibre in z is half the larger of the top width (plate plus both flange
            ' pieces) and b3.
            sz = iz / Math.Abs(((b2 + (2 * ((h - (tf1 / 10) - (tf2 / 10)) * Math.Tan(delta * (Math.PI / 180)))) - (b1 - (tw / 10))) + (2 * b1)) / 2)
        Else
            sz = iz / Math.Abs(b3 / 2)
        End If

        'constante torsional para seccion cajon equivalente de pared delgada: 

        Dim areamedia As Double

        ' With te = 0 the section is open, and the closed-cell formula would divide by te/10. The
        ' open thin-walled sum of b·t³/3 is used instead.
        If te > 0 Then

            ' This is the area enclosed by the cell: a trapezoid with top width b2 +
            ' 2·hw·tan(delta), bottom width b2 and height hw = h - tf1/10 - tf2/10. Example: b2 =
            ' 20, hw = 30, delta = 10 gives a top width of about 30.58 and an area of about 758.7.
            areamedia = (b2 + (2 * (h - (tf1 / 10) - (tf2 / 10))) * Math.Tan(delta * (Math.PI / 180)))

            areamedia = areamedia + (b2)

            areamedia = areamedia * (h - (tf1 / 10) - (tf2 / 10)) / 2


            ' This is the Bredt sum of length over thickness. Each inclined web contributes
            ' hw/cos(delta) over tw/10, the bottom plate b2 over tf2/10, and the top plate its
            ' width over te/10. The line below then forms J = 4·A²/sum.
            jtor = 2 * ((h - (tf1 / 10) - (tf2 / 10)) / Math.Cos(delta * (Math.PI / 180)) / ((tw / 10)))
            jtor = jtor + (b2 / (tf2 / 10))
            jtor = jtor + ((b2 + (2 * ((h - (tf1 / 10) - (tf2 / 10))) * Math.Tan(delta * (Math.PI / 180)))) / (te / 10))

            jtor = (4 * areamedia ^ 2) / jtor

        Else

            jtor = 2 * b1 * (tf1 / 10) ^ 3 + b3 * (tf2 / 10) ^ 3 + 2 * ((h - (tf1 / 10) - (tf2 / 10)) / Math.Cos(delta * (Math.PI / 180))) * (tw / 10) ^ 3
            jtor = jtor / 3

        End If


        'area efectiva de corte

        ay = (2 * b1 * (tf1 / 10)) + (b3 * (tf2 / 10)) + ((te / 10) * (b2 + (2 * (((h - (tf1 / 10) - (tf2 / 10))) * Math.Tan(delta * (Math.PI / 180)))) - (b1 - (tw / 10))))
        az = ((h - (tf1 / 10) - (tf2 / 10)) / Math.Cos(delta * (Math.PI / 180))) * ((tw / 10)) * 2

        'Centros de corte:
        yct = iy / syu
        ' These return the fibre distances |h - ycg| and |ycg| from syu and syl.
        ycb = iy / syl

        zct = ((b2 + (2 * ((h - (tf1 / 10) - (tf2 / 10)) * Math.Tan(delta * (Math.PI / 180)))) - (b1 - (tw / 10))) + (2 * b1)) / 2
        zcb = b3 / 2

        'Factores de forma para la flexion no uniforme:

        If te > 0 Then

            ' areamedia is assigned only in the te > 0 branch of the torsion block, so this test
            ' must stay identical to that one.
            If tf1 > tf2 Then
                wxy = 2 * ((tf1 / 10) * areamedia)
            Else
                wxy = 2 * ((tf2 / 10) * areamedia)
            End If

            wxz = 2 * ((tw / 10) * areamedia)

        Else

            If tf1 > tf2 Then
                wxy = jtor / (tf1 / 10)
            Else
                wxy = jtor / (tf2 / 10)
            End If

            wxz = jtor / (tw / 10)

        End If
    End Sub


    '*********** E M P U J E D E L S U E L O S O B R E V A R I L L A S O M U R O S ******************

    '-----------------------------------------------------------------------------------------------
    '            E M P U J E   D E L   S U E L O S O L O S I S M O 
    '----------------------------------------------------------------------------------------------

    ' Metodo de Coulomb       


    Public Sub Emp_coulomb(ha As Double, nivelw As Integer, hw As Double, delta As Double, teta As Double, beta As Double, npoints As Integer, gammas As Double, angulophi As Double, dh As Double, ByRef ka As Double, ByRef kp As Double, ByRef ko As Double, ByRef kdh As Double, ByRef gammab As Double, ByRef gammaw As Double, ByRef vecri As ArrayList, ByRef vechi As ArrayList, ByRef vecpmax As ArrayList, ByRef vecpi As ArrayList, ByRef veczi As ArrayList)


        ' This routine computes the static thrust on a wall of height ha, with angles in degrees.
        ' It appends the resultant, its elevation and the peak pressure to vecri, vechi and
        ' vecpmax: one entry when dry, three with water. It also appends npoints profile samples
        ' to vecpi and veczi. Elevations are negative downward from the top, so the base is at
        ' -ha.
        Dim i As Integer
        Dim ri As Double
        Dim hi As Double
        Dim pmax As Double
        Dim ri2 As Double
        Dim hi2 As Double
        Dim pmax2 As Double
        Dim ri3 As Double
        Dim hi3 As Double
        Dim pmax3 As Double

        Dim sw As Integer
        Dim pi As Double
        Dim zi As Double
        Dim zi_ant As Double


        'Coeficientes de empuje para suelo y relleno 

        angulophi = angulophi * (Math.PI / 180)
        delta = delta * (Math.PI / 180)
        teta = teta * (Math.PI / 180)
        beta = beta * (Math.PI / 180)

        'Coeficiente de empuje activo

        ka = (Math.Cos(angulophi - teta)) ^ 2
        ' This is the Coulomb active coefficient with wall inclination teta, backfill slope beta
        ' and wall friction delta. Math.Sqrt returns NaN when the product under it is negative,
        ' for example when delta exceeds angulophi.
        ka = ka / ((Math.Cos(teta) ^ 2) * Math.Cos(teta + beta) * (1 + Math.Sqrt(Math.Sin(angulophi + beta) * Math.Sin(angulophi - delta) / (Math.Cos(teta + beta) * Math.Cos(teta - delta)))) ^ 2)

        'Coeficiente de empuje pasivo   

        kp = (Math.Cos(angulophi + teta)) ^ 2
        ' This is the passive form. Its denominator vanishes when the square-root term equals 1,
        ' which makes kp infinite.
        kp = kp / ((Math.Cos(teta) ^ 2) * Math.Cos(teta - beta) * (1 - Math.Sqrt(Math.Sin(angulophi + beta) * Math.Sin(angulophi + delta) / (Math.Cos(teta - beta) * Math.Cos(teta - delta)))) ^ 2)

        ' Calculo de k_o

        ko = 1 - Math.Sin(angulophi)

        'Calculo de kdh

        If dh < 0 Then
            ' dh = -1 gives ka, 0 gives ko, and 1 gives kp. Example: dh = -0.5, ko = 0.5, ka = 0.3
            ' gives kdh = 0.4.
            kdh = (1 + dh) * ko - dh * ka
        ElseIf dh > 0 Then
            kdh = dh * kp + (1 - dh) * ko
        Else
            kdh = ko
        End If

        ' The buoyant weight is taken as 0.625·gammas. Since gammaw = 1, gammas must be given in
        ' units where water weighs 1.
        gammab = 0.625 * gammas

        ' peso unitario del agua 

        gammaw = 1

        ' Calculo del empuje del suelo sin cargas ubicadas sobre el

        'Nivel de agua igual a CERO


        If nivelw = 0 Then
            ' relleno seco
            ri = kdh * gammas * ha * ha / 2
            ' The triangle resultant acts ha/3 above the base. Example: ha = 6 gives hi = -4.
            hi = -1 * ha + (1 / 3) * ha
            pmax = kdh * gammas * ha
            vecri.Add(ri)
            vechi.Add(hi)
            vecpmax.Add(pmax)


        Else

            ' two uniform layers
            ' relleno con agua

            ri2 = kdh * gammas * (ha - hw) * (ha - hw) / 2
            ' Example: ha = 6, hw = 2, kdh = 0.5, gammas = 1.8. The upper triangle has pmax2 = 3.6
            ' and ri2 = 7.2 at about -2.667. The rectangle has ri = 7.2 at -5. With gammab =
            ' 1.125, the lower triangle has pmax3 = 3.125 and ri3 = 3.125 at about -5.333.
            hi2 = -1 * ha + ((1 / 3) * (ha - hw) + hw)
            pmax2 = kdh * gammas * (ha - hw)

            ' uniform load
            ri = kdh * gammas * (ha - hw) * hw
            hi = -1 * ha + hw / 2
            pmax = kdh * gammas * (ha - hw)

            ' triangular load

            ri3 = (kdh * gammab + gammaw) * hw * hw / 2
            hi3 = -1 * ha + (1 / 3) * hw
            pmax3 = (kdh * gammab + gammaw) * hw

            ' The three entries are appended in this order: upper triangle, rectangle, lower
            ' triangle.
            vecri.Add(ri2)
            vechi.Add(hi2)
            vecpmax.Add(pmax2)
            vecri.Add(ri)
            vechi.Add(hi)
            vecpmax.Add(pmax)

            vecri.Add(ri3)
            vechi.Add(hi3)
            vecpmax.Add(pmax3)

        End If

        sw = 0

        Dim sumapi As Double
        Dim i2 As Integer
        Dim partition As Double

        sumapi = 0

        zi_ant = 0

        ' Samples run from depth 0 to ha in npoints - 1 equal steps. With npoints = 1 the step is
        ' infinite and only the top point is produced.
        partition = ha / (npoints - 1)

        ' no groundwater

        If nivelw = 0 Then

            For i2 = 1 To npoints

                ' first layer
                pi = kdh * gammas * zi_ant
                vecpi.Add(pi)
                veczi.Add(-1 * zi_ant)
                zi_ant = zi_ant + partition
            Next


        Else

            For i2 = 1 To npoints

                If (zi_ant <= (ha - hw)) Then

                    ' first layer

                    pi = kdh * gammas * zi_ant

                    ' This equality holds only when the repeated additions of partition reach ha -
                    ' hw exactly. Floating-point rounding can prevent that, in which case the
                    ' insertion in the Else branch supplies the point.
                    If (zi_ant = (ha - hw)) Then

                        ' first layer
                        sw = 1

                    Else

                    End If
                Else

                    ' When no sample lands exactly on the water table, the first sample below it
                    ' inserts an extra point at depth ha - hw. This keeps the kink where the
                    ' pressure gradient changes. sw makes sure this happens only once.
                    If (sw = 0) Then
                        vecpi.Add(kdh * gammas * (ha - hw))
                        veczi.Add(-1 * (ha - hw))
                        sw = 1
                    Else

                    End If

                    ' second layer
                    pi = kdh * gammas * (ha - hw) + (kdh * gammab + gammaw) * (zi_ant - (ha - hw))

                End If

                ' Below the water table, pressure grows by kdh·gammab + gammaw per unit depth,
                ' starting from kdh·gammas·(ha - hw).
                vecpi.Add(pi)
                veczi.Add(-1 * zi_ant)
                zi_ant = zi_ant + partition
            Next

        End If

    End Sub


    'Mononobe - Okabe



    Public Sub Emp_mononobe(ha As Double, nivelw As Integer, hw As Double, delta As Double, teta As Double, beta As Double, npoints As Integer, gammas As Double, angulophi As Double, dh As Double, kh As Double, kv As Double, ByRef ka As Double, ByRef kp As Double, ByRef ko As Double, ByRef kdh As Double, ByRef gammab As Double, ByRef gammaw As Double, ByRef gammasat As Double, ByRef gammae As Double, ByRef kadt As Double, ByRef kpdt As Double, ByRef kodt As Double, ByRef kdhdt As Double, ByRef vecrid As ArrayList, ByRef vechid As ArrayList, ByRef vecpmaxd As ArrayList, ByRef vecpid As ArrayList, ByRef veczid As ArrayList)


        Dim i As Integer
        Dim pi_d As Double
        Dim zi_d As Double


        Dim zi_ant As Double
        Dim ri_d As Double
        Dim hi_d As Double
        Dim pmax_d As Double
        Dim pi_ad As Double
        Dim paux1_d As Double
        Dim paux2_d As Double
        Dim paux3_d As Double

        Dim sw As Integer


        angulophi = angulophi * (Math.PI / 180)
        delta = delta * (Math.PI / 180)
        teta = teta * (Math.PI / 180)
        beta = beta * (Math.PI / 180)

        'Coeficientes de empuje para suelo y relleno 


        'Coeficiente de empuje activo

        ka = (Math.Cos(angulophi - teta)) ^ 2
        ka = ka / ((Math.Cos(teta) ^ 2) * Math.Cos(teta + beta) * (1 + Math.Sqrt((Math.Sin(angulophi + beta) * Math.Sin(angulophi - delta)) / (Math.Cos(teta + beta) * Math.Cos(teta - delta)))) ^ 2)

        'Coeficiente de empuje pasivo   

        kp = (Math.Cos(angulophi + teta)) ^ 2
        kp = kp / ((Math.Cos(teta) ^ 2) * Math.Cos(teta - beta) * (1 - Math.Sqrt((Math.Sin(angulophi + beta) * Math.Sin(angulophi + delta)) / (Math.Cos(teta - beta) * Math.Cos(teta - delta)))) ^ 2)


        ' Calculo de k_o

        ko = 1 - Math.Sin(angulophi)

        'Calculo de kdh

        If dh < 0 Then

            kdh = (1 + dh) * ko - dh * ka

        ElseIf dh > 0 Then

            kdh = dh * kp + (1 - dh) * ko

        Else

            kdh = ko

        End If


        gammab = 0.625 * gammas

        ' peso unitario del agua 

        gammaw = 1

        'Eq. (9-9) Numada (1998)
        gammasat = gammab + gammaw
        ' Example: hw/ha = 0.5 gives gammae = 0.25·gammab + 0.75·gammasat. With hw = ha it reduces
        ' to gammab. ha = 0 makes the ratio NaN.
        gammae = ((hw / ha) ^ 2) * gammab + (1 - (hw / ha) ^ 2) * gammasat

        'Eq. (9-13) Numada (1998)
        kh = (gammasat / gammae) * kh

        ' Calculo de k_a*

        'Eq. (9-14) Nomada 			
        Dim thetadt As Double
        ' This is the seismic inclination angle. Example: kh = 0.2, kv = 0 gives about 0.1974 rad.
        ' kh is passed ByVal, so the gammasat/gammae scaling above stays local and the caller's
        ' value is unchanged.
        thetadt = Math.Atan(kh / (1 - kv))

        'Eq. (9-15) Nomada 

        If (angulophi - delta - thetadt) < 0 Then

            ' When angulophi - delta - thetadt is negative, the sine under the square root is
            ' negative and Math.Sqrt would return NaN. That is why the square-root term is left
            ' out in this branch.
            kadt = (Math.Cos(angulophi - teta - thetadt)) ^ 2
            kadt = kadt / (Math.Cos(thetadt) * (Math.Cos(teta)) ^ 2 * Math.Cos(teta + beta + thetadt))

        Else

            kadt = (Math.Cos(angulophi - teta - thetadt)) ^ 2
            kadt = kadt / (Math.Cos(thetadt) * (Math.Cos(teta)) ^ 2 * Math.Cos(teta + beta + thetadt) * (1 + Math.Sqrt((Math.Sin(angulophi + beta) * Math.Sin(angulophi - delta - thetadt)) / (Math.Cos(teta + beta + thetadt) * Math.Cos(teta - delta)))) ^ 2)

        End If


        ' This is the same guard for the passive case, using angulophi + delta - thetadt.
        If angulophi + delta - thetadt < 0 Then

            kpdt = (Math.Cos(angulophi + teta - thetadt)) ^ 2
            kpdt = kpdt / (Math.Cos(thetadt) * (Math.Cos(teta)) ^ 2 * Math.Cos(teta - beta + thetadt))

        Else

            kpdt = (Math.Cos(angulophi + teta - thetadt)) ^ 2
            kpdt = kpdt / (Math.Cos(thetadt) * (Math.Cos(teta)) ^ 2 * Math.Cos(teta - beta + thetadt) * (1 - Math.Sqrt((Math.Sin(angulophi + beta) * Math.Sin(angulophi + delta - thetadt)) / (Math.Cos(teta - beta + thetadt) * Math.Cos(teta - delta)))) ^ 2)

        End If

        'Calculo de k_o

        kodt = (ko / ka) * kadt

        'Calculo de kdh star

        If dh < 0 Then

            ' This is the same dh blend as kdh, applied to the seismic coefficients. The line
            ' above scales ko by kadt/ka. Example: ko = 0.5, ka = 0.3, kadt = 0.45 gives kodt =
            ' 0.75.
            kdhdt = (1 + dh) * kodt - dh * kadt

        ElseIf dh > 0 Then

            kdhdt = dh * kpdt + (1 - dh) * kodt

        Else

            kdhdt = kodt

        End If


        ' hw = 0 is treated as dry backfill even when nivelw is not 0.
        If (nivelw = 0) Or (hw = 0) Then

            'relleno seco
            If (kdhdt > kdh) Then   ' condition of extreme seismic coefficient 

                ' The increment is the seismic thrust (1 - kv)·kdhdt·gammas·ha²/2 minus the static
                ' kdh thrust. The Else branch forms the same difference with the terms swapped and
                ' then negated.
                ri_d = (1 - kv) * (kdhdt * gammas * ha * ha / 2)
                ri_d = ri_d - (kdh * gammas * ha * ha / 2)

                ' The increment acts 0.6·ha above the base. pmax_d = 1.6·ri_d/ha is the top
                ' ordinate of an inverted trapezoid that falls to 0.4·ri_d/ha at the base. Its
                ' area is ri_d and its centroid lies 0.6·ha above the base. Example: ri_d = 10, ha
                ' = 5 gives 3.2 at the top, 0.8 at the base, and hi_d = -2.
                hi_d = -1 * ha + 0.6 * ha
                pmax_d = 4 * (0.4 * ri_d / ha)

            Else

                ri_d = kdh * gammas * ha * ha / 2
                ri_d = ri_d - (1 - kv) * (kdhdt * gammas * ha * ha / 2)

                ri_d = ri_d * -1

                hi_d = -1 * ha + 0.6 * ha
                pmax_d = 4 * (0.4 * ri_d / ha)

            End If

            vecrid.Add(ri_d)
            vechid.Add(hi_d)
            vecpmaxd.Add(pmax_d)

        Else

            'relleno con agua
            If (kdhdt > kdh) Then   ' condition of extreme seismic coefficient 

                ' With water, the seismic total uses gammae over the full height. The static part
                ' subtracted here is the three layers of Emp_coulomb, but the lower triangle
                ' leaves out the gammaw term.
                ri_d = (1 - kv) * (kdhdt * gammae * ha * ha / 2)
                ri_d = ri_d - (kdh * gammas * (ha - hw) * (ha - hw) / 2)
                ri_d = ri_d - (kdh * gammas * (ha - hw) * hw)
                ri_d = ri_d - ((kdh * gammab + 0) * hw * hw / 2)

                hi_d = -1 * ha + 0.6 * ha
                pmax_d = 4 * (0.4 * ri_d / ha)

            Else

                ri_d = (kdh * gammas * (ha - hw) * (ha - hw) / 2)
                ri_d = ri_d + (kdh * gammas * (ha - hw) * hw)
                ri_d = ri_d + ((kdh * gammab + 0) * hw * hw / 2)
                ri_d = ri_d - (1 - kv) * (kdhdt * gammae * ha * ha / 2)
                ri_d = ri_d * -1

                hi_d = -1 * ha + 0.6 * ha
                pmax_d = 4 * (0.4 * ri_d / ha)

            End If

            vecrid.Add(ri_d)
            vechid.Add(hi_d)
            vecpmaxd.Add(pmax_d)

        End If

        sw = 0

        Dim sumapi_d As Double
        Dim i2 As Integer
        Dim partition As Double

        sumapi_d = 0

        zi_ant = 0

        partition = ha / (npoints - 1)

        ' no groundwater

        For i2 = 1 To npoints

            ' The profile is linear, from 1.6·ri_d/ha at zi = 0 to 0.4·ri_d/ha at zi = ha,
            ' matching pmax_d and hi_d. It uses the single ri_d computed above, so there is one
            ' resultant per call.
            pi_ad = (0.4 * ri_d / ha - 4 * (0.4 * ri_d / ha)) / ha * zi_ant + 4 * (0.4 * ri_d / ha)

            vecpid.Add(pi_ad)
            veczid.Add(-1 * zi_ant)

            zi_ant = zi_ant + partition
        Next


    End Sub

    '-----------------------------------------------------------------------------------------------

    '-----------------------------------------------------------------------------------------------
    '            E M P U J E   D E B I D O A   S O B R E C A R G A S 
    '-----------------------------------------------------------------------------------------------




    Public Sub Emp_sobrecarga(ha As Double, delta As Double, teta As Double, beta As Double, npoints As Integer, angulophi As Double, surcharge As Integer, p As Double, x1 As Double, x2 As Double, kdh As Double, ByRef vecri As ArrayList, ByRef vechi As ArrayList, ByRef vecpmax As ArrayList, ByRef vecpi As ArrayList, ByRef veczi As ArrayList)


        ' This routine computes the thrust from a surface load p, with angles in degrees. When
        ' surcharge = 1, the load is uniform from x1 onward and gives pressure kdh·p from depth z1
        ' to the base. Otherwise it is a strip from x1 to x2, spread as a uniform p2 over the band
        ' from z1 to z1 + z2. It appends one resultant and a stepped profile.
        Dim rp1 As Double
        Dim rp2 As Double
        Dim rp3 As Double
        Dim rp4 As Double
        Dim rp5 As Double
        Dim rp6 As Double

        Dim pmax1 As Double
        Dim pmax2 As Double

        Dim rp As Double
        Dim p1 As Double
        Dim p2 As Double
        Dim pa As Double
        Dim pbc As Double
        Dim pb As Double
        Dim pc As Double
        Dim pi As Double

        Dim sw As Integer

        Dim x0 As Double
        Dim dx As Double
        Dim i As Integer

        Dim z1 As Double
        Dim z2 As Double
        Dim z3 As Double
        Dim z4 As Double


        Dim sumapi As Double
        Dim i2 As Integer
        Dim partition As Double
        Dim pi2 As Double
        Dim zi As Double
        Dim zi_ant As Double

        Dim pmax As Double
        Dim hi As Double
        Dim ka As Double

        Dim rpmax As Double
        Dim auxz As Double
        Dim auxpmax As Double


        'Coeficientes de empuje para suelo y relleno 

        angulophi = angulophi * (Math.PI / 180)
        delta = delta * (Math.PI / 180)
        teta = teta * (Math.PI / 180)
        beta = beta * (Math.PI / 180)

        If (surcharge = 1) Then

            ' z1 = x1·(tan angulophi - sin delta) is the depth where the pressure begins. Example:
            ' x1 = 2, angulophi = 30, delta = 0 gives z1 ≈ 1.155.
            z1 = (x1 * Math.Tan(angulophi) - x1 * Math.Sin(delta))
            p2 = kdh * p

        Else

            z1 = (x1 * Math.Tan(angulophi) - x1 * Math.Sin(delta))
            z2 = (x2 * Math.Tan((Math.PI / 4) + (angulophi / 2)) - x2 * Math.Sin(delta))
            z2 = z2 - (x1 * Math.Tan(angulophi) - x1 * Math.Sin(delta))

            ' Coefficients validated 25-02-2002
            p2 = p * (x2 - x1) * Math.Cos(beta) * Math.Sin((Math.PI / 4) - (angulophi / 2) + teta + delta)
            ' p2 is the strip resultant spread evenly over z2, so rp3 = p2·z2 recovers it. z2 = 0
            ' divides by zero.
            p2 = p2 / (2 * z2 * Math.Cos((Math.PI / 4) - (angulophi / 2) - beta - delta))

        End If

        '1 ; coher
        '2 ; surcharge

        'St origin lowest 

        If (surcharge = 1) Then

            ' If z1 exceeds ha, rp2 comes out negative and the profile stays at zero, because no
            ' sample reaches z1.
            rp2 = p2 * (ha - z1)
            ' The resultant acts midway between z1 and the base. Example: ha = 6, z1 = 1 gives hi
            ' = -3.5.
            hi = -1 * ha + 0.5 * (ha - z1)
            pmax = p2

            vecri.Add(rp2)
            vechi.Add(hi)
            vecpmax.Add(pmax)

        Else

            rp3 = (p2 * z2)
            ' This is the midpoint of the band, measured from the top rather than from -ha.
            hi = -1 * (z1 + 0.5 * z2)
            pmax = p2

            vecri.Add(rp3)
            vechi.Add(hi)
            vecpmax.Add(pmax)

        End If

        ' END of Loop computations of loads

        sw = 0
        Dim sw2 As Integer
        sw2 = 0

        pi = 0

        pi2 = 0

        zi = 0

        partition = ha / (npoints - 1)

        If (surcharge = 1) Then

            For i2 = 1 To npoints


                If (zi < z1) Then     ' initial loadn

                    pi = 0

                Else

                    If zi = z1 Then

                        ' Two points at the same depth, 0 then p2, draw the surcharge as a
                        ' vertical step at z1 instead of a ramp between samples. On an exact hit
                        ' they take the place of the sample itself.
                        vecpi.Add(0)
                        veczi.Add(-1 * (z1))

                        vecpi.Add(p2)
                        veczi.Add(-1 * (z1))

                        sw = 1
                        ' Continue For skips the step at the bottom of the loop, so zi has to be
                        ' advanced here. Otherwise the next pass would test the same depth again.
                        zi = zi + partition
                        Continue For

                    Else

                        ' This runs when z1 falls between two samples. The step is inserted once,
                        ' then the current sample is added at full p2.
                        If (sw = 0) Then


                            vecpi.Add(0)
                            veczi.Add(-1 * (z1))

                            vecpi.Add(p2)
                            veczi.Add(-1 * (z1))

                            sw = 1

                        Else

                        End If

                    End If


                    pi = p2

                End If

                vecpi.Add(pi)
                veczi.Add(-1 * zi)

                zi = zi + partition

            Next

        Else

            For i2 = 1 To npoints


                If (zi < z1) Then     ' initial loadn

                    pi = 0

                ElseIf (zi > z1 + z2) Then

                    ' This mirrors the step at z1. The pair p2 then 0 at depth z1 + z2 closes the
                    ' strip band, and sw2 makes sure it is added only once. A band thinner than
                    ' the sample spacing holds no sample, so its opening step comes first here.
                    If (sw2 = 0) Then

                        If (sw = 0) Then
                            vecpi.Add(0)
                            veczi.Add(-1 * (z1))
                            vecpi.Add(p2)
                            veczi.Add(-1 * (z1))
                            sw = 1
                        End If

                        vecpi.Add(p2)
                        veczi.Add(-1 * (z1 + z2))

                        vecpi.Add(0)
                        veczi.Add(-1 * (z1 + z2))

                        sw2 = 1

                    Else

                    End If

                    pi = 0

                Else

                    If zi = z1 Then

                        vecpi.Add(0)
                        veczi.Add(-1 * (z1))

                        vecpi.Add(p2)
                        veczi.Add(-1 * (z1))

                        sw = 1
                        ' zi is advanced by hand because Continue For bypasses the increment at
                        ' the end of the loop.
                        zi = zi + partition
                        Continue For

                    End If

                    If zi = z1 + z2 Then

                        vecpi.Add(p2)
                        veczi.Add(-1 * (z1 + z2))

                        vecpi.Add(0)
                        veczi.Add(-1 * (z1 + z2))

                        sw2 = 1
                        ' zi is advanced by hand for the same reason as at z1.
                        zi = zi + partition
                        Continue For

                    End If

                    If (sw = 0) Then

                        vecpi.Add(0)
                        veczi.Add(-1 * (z1))

                        vecpi.Add(p2)
                        veczi.Add(-1 * (z1))

                        sw = 1

                    Else


                    End If

                    pi = p2

                End If

                vecpi.Add(pi)
                veczi.Add(-1 * zi)

                zi = zi + partition

            Next

        End If


    End Sub

    '-----------------------------------------------------------------------------------------------

End Class
