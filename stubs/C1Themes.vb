' Stand-in for the ComponentOne theming engine (C1.Win.C1Themes), which no registry serves: a theme
' is a pair of colours, and applying it gives a control those colours. Only the members that the
' program's forms call.

Namespace C1.Win.C1Themes

    Public Class C1Theme
        Public ReadOnly BackColor As Color
        Public ReadOnly ForeColor As Color

        Friend Sub New(backColor As Color, foreColor As Color)
            Me.BackColor = backColor
            Me.ForeColor = foreColor
        End Sub
    End Class

    Public Class C1ThemeController
        Inherits Component
        Implements ISupportInitialize

        Private Shared ReadOnly temas As New Dictionary(Of String, C1Theme) From {
            {"White", New C1Theme(Color.White, Color.Black)},
            {"Blue", New C1Theme(Color.FromArgb(213, 228, 242), Color.FromArgb(21, 66, 139))},
            {"Light", New C1Theme(Color.FromArgb(238, 238, 242), Color.FromArgb(30, 30, 30))},
            {"VS2013Light", New C1Theme(Color.FromArgb(238, 238, 242), Color.FromArgb(30, 30, 30))}}

        ''' <summary>
        ''' The names of the themes, by the index that the preferences dialog stores: 23 White,
        ''' 32 Blue, 36 Light; the other places hold "(default)", no theme.
        ''' </summary>
        Public Shared Function GetThemes() As String()
            Dim nombres As String() = Enumerable.Repeat("(default)", 37).ToArray
            nombres(23) = "White"
            nombres(32) = "Blue"
            nombres(36) = "Light"
            Return nombres
        End Function

        ''' <summary>The theme of that name, or Nothing for "(default)" and unknown names.</summary>
        Public Shared Function GetThemeByName(name As String, cloned As Boolean) As C1Theme
            Dim tema As C1Theme = Nothing
            temas.TryGetValue(name, tema)
            Return tema
        End Function

        Public Shared Sub ApplyThemeToObject(control As Control, theme As C1Theme)
            If theme Is Nothing Then Exit Sub
            control.BackColor = theme.BackColor
            control.ForeColor = theme.ForeColor
        End Sub

        Public Sub SetTheme(control As Control, themeName As String)
            ApplyThemeToObject(control, GetThemeByName(themeName, False))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
