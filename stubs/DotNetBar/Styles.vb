' Stand-in for DevComponents DotNetBar: style objects. They hold what the designers set; nothing is painted from them.
Namespace DevComponents.DotNetBar
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property Name As String
        Public Property Description As String
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorGradientAngle As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackgroundImage As Image
        Public Property BackgroundImagePosition As eStyleBackgroundImage
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property BorderColorLight As Color
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderColor2SchemePart As eColorSchemePart
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopColor As Color
        Public Property BorderBottomColor As Color
        Public Property BorderLeftColor As Color
        Public Property BorderRightColor As Color
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property TextColor As Color
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property WordWrap As Boolean
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
    End Class

    Public Class ColorEx
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    Public Class ItemStyle
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property GradientAngle As Integer
        Public Property Alignment As StringAlignment
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property BorderWidth As Integer
        Public Property CornerType As eCornerType
        Public Property BackgroundImage As Image
        Public Property BackgroundImagePosition As eBackgroundImagePosition
        Public Property WordWrap As Boolean
        Public Property TextTrimming As StringTrimming
        Public Property Font As Font
        Public Property [Class] As String = ""
    End Class

    Public Class RoundRectangleShapeDescriptor
        Public Sub New(ByVal cornerSize As Integer)
            Me.CornerSize = cornerSize
        End Sub
        Public Property CornerSize As Integer
    End Class

    Public Class EllipticalShapeDescriptor
    End Class

    ''' <summary>Removes the text markup (&lt;b&gt;, &lt;br/&gt;, &lt;font ...&gt; ...): a line break for br, nothing for the other tags.</summary>
    Public Module Markup
        Public Function Plain(ByVal s As String) As String
            If s Is Nothing OrElse s.IndexOf("<"c) < 0 Then Return s
            s = Global.System.Text.RegularExpressions.Regex.Replace(s, "<br\s*/?>", vbCrLf, Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Return Global.System.Text.RegularExpressions.Regex.Replace(s, "</?[a-zA-Z][^<>]*>", "")
        End Function
    End Module
End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables
    Public Class MetroColorGeneratorParameters
        Public Sub New(ByVal canvasColor As Color, ByVal baseColor As Color)
            Me.CanvasColor = canvasColor : Me.BaseColor = baseColor
        End Sub
        Public Property CanvasColor As Color
        Public Property BaseColor As Color
    End Class
End Namespace
