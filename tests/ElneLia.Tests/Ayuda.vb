<Assembly: AssemblyFixture(GetType(ElneLia.Tests.Cierre))>

''' <summary>
''' After the last test, closes the windows and runs the finalizers of the controls while the
''' display is still open: under Mono they fail once it is gone. It also starts the timers' thread,
''' which the runner's last worker would otherwise start while Mono exits, and fail.
''' </summary>
Public Class Cierre
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each ventana As Form In Application.OpenForms.Cast(Of Form).ToArray
            ventana.Dispose()
        Next
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Task.Delay(1).Wait()
    End Sub

End Class

''' <summary>
''' Steps the tests share: the main window as the program runs it, message boxes closed and read,
''' data files put back as they were.
''' </summary>
Public Module Ayuda

    ''' <summary>The main window that every form reaches as gallalia_main.</summary>
    Public ReadOnly Property Principal As gallalia_main
        Get
            Return Global.ElneLia.My.MyProject.Forms.gallalia_main
        End Get
    End Property

    ''' <summary>
    ''' Shows the main window, clicks the menu entry and returns the tool it shows, a new one: the
    ''' tool shown before is closed first.
    ''' </summary>
    Public Function Abrir(entrada As Func(Of gallalia_main, ToolStripMenuItem)) As Form
        Principal.Show()
        For Each anterior As Form In Principal.panel_main.Controls.OfType(Of Form).ToArray
            anterior.Close()
        Next
        entrada(Principal).PerformClick()
        Return Principal.panel_main.Controls.OfType(Of Form).Single
    End Function

    ''' <summary>Clicks a row of a grid as the user does, mouse down and click.</summary>
    Public Sub Pulsar(grid As C1.Win.C1FlexGrid.C1FlexGrid, fila As Integer)
        Dim y As Integer = fila * grid.Rows.DefaultSize + 5
        For Each paso In {("OnMouseDown", CObj(New MouseEventArgs(MouseButtons.Left, 1, 40, y, 0))), ("OnClick", CObj(EventArgs.Empty))}
            grid.GetType.GetMethod(paso.Item1, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {paso.Item2})
        Next
    End Sub

    Public Function Archivo(nombre As String) As String
        Return Path.Combine(Application.StartupPath, "Resources", nombre)
    End Function

    ''' <summary>
    ''' Runs the action while a timer closes each message box it opens; returns their texts.
    ''' </summary>
    Public Function Mensajes(accion As Action) As List(Of String)
        Dim textos As New List(Of String)
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick,
            Sub()
                For Each caja As Form In Application.OpenForms.Cast(Of Form).ToArray
                    Dim campo = caja.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If campo IsNot Nothing Then
                        textos.Add(campo.GetValue(caja))
                        caja.Close()
                    End If
                Next
            End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Dispose()
        End Try
        Return textos
    End Function

    ''' <summary>Runs the action with the US units and then goes back to MKS.</summary>
    Public Sub EnUs(accion As Action)
        Principal.unidades = "US"
        Try
            accion()
        Finally
            Principal.unidades = "MKS"
        End Try
    End Sub

    ''' <summary>Runs the action and then puts the data file back as it was.</summary>
    Public Sub ConArchivo(nombre As String, accion As Action)
        Dim ruta = Archivo(nombre)
        Dim antes As Byte() = If(File.Exists(ruta), File.ReadAllBytes(ruta), Nothing)
        Try
            accion()
        Finally
            If antes Is Nothing Then File.Delete(ruta) Else File.WriteAllBytes(ruta, antes)
        End Try
    End Sub

End Module
