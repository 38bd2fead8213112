' Stand-in for the Qios DevSuite button (the commercial library can't be had here).
' A plain Button with the members frmWelcome.Designer.vb sets; the colour scheme only keeps its colours.
Namespace Global.Qios.DevSuite.Components

    Public Class QButton
        Inherits System.Windows.Forms.Button

        Private ReadOnly _colorScheme As New QButtonColorScheme
        Public ReadOnly Property ColorScheme As QButtonColorScheme
            Get
                Return _colorScheme
            End Get
        End Property

        Public Property PaintTransparentBackground As Boolean
    End Class

    Public Class QButtonColorScheme
        Public ReadOnly Property ButtonBackground1 As New QColorSchemeColor
    End Class

    Public Class QColorSchemeColor
        Private ReadOnly _colors As New System.Collections.Generic.Dictionary(Of String, System.Drawing.Color)

        Public Sub SetColor(themeName As String, color As System.Drawing.Color, fireEvent As Boolean)
            _colors(themeName) = color
        End Sub
    End Class

End Namespace
