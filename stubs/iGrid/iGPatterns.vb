' Stand-in for 10Tec iGrid (TenTec.Windows.iGridLib): style, pattern and settings objects.
' Plain settable objects written from the program's designer and form code; the cell style and the
' column header style pass their settings on to the columns that use them.

Imports System.Drawing.Drawing2D

Namespace TenTec.Windows.iGridLib

    Public Class iGCellStyle
        Inherits Component

        Friend ReadOnly Owners As New List(Of iGCol)
        Private mReadOnly As iGBool = iGBool.NotSet
        Private mTextAlign As iGContentAlignment = CType(-1, iGContentAlignment)
        Private mFormatString As String = ""
        Private mFont As Font
        Private mForeColor As Color = Color.Empty
        Private mBackColor As Color = Color.Empty
        Private mType As iGCellType = iGCellType.Text
        Private mTextFormatFlags As iGStringFormatFlags

        Public Sub New()
        End Sub

        Public Sub New(ByVal designTime As Boolean)
        End Sub

        Private Sub Changed()
            For Each c As iGCol In Owners.ToArray()
                c.ApplyCellStyle()
            Next
        End Sub

        Public Property [ReadOnly] As iGBool
            Get
                Return mReadOnly
            End Get
            Set(value As iGBool)
                mReadOnly = value : Changed()
            End Set
        End Property

        Public Property TextAlign As iGContentAlignment
            Get
                Return mTextAlign
            End Get
            Set(value As iGContentAlignment)
                mTextAlign = value : Changed()
            End Set
        End Property

        Public Property FormatString As String
            Get
                Return mFormatString
            End Get
            Set(value As String)
                mFormatString = If(value, "") : Changed()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(value As Font)
                mFont = value : Changed()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(value As Color)
                mForeColor = value : Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(value As Color)
                mBackColor = value : Changed()
            End Set
        End Property

        Public Property Type As iGCellType
            Get
                Return mType
            End Get
            Set(value As iGCellType)
                mType = value : Changed()
            End Set
        End Property

        Public Property TextFormatFlags As iGStringFormatFlags
            Get
                Return mTextFormatFlags
            End Get
            Set(value As iGStringFormatFlags)
                mTextFormatFlags = value : Changed()
            End Set
        End Property

        Public Property SingleClickEdit As iGBool = iGBool.NotSet
        Public Property ValueType As System.Type
        Public Property ImageAlign As iGContentAlignment
        Public Property Flags As iGCellFlags

        ' Puts this style's settings on a DataGridView cell style.
        Friend Sub ApplyTo(ByVal st As DataGridViewCellStyle)
            If mBackColor <> Color.Empty Then st.BackColor = mBackColor
            If mForeColor <> Color.Empty Then st.ForeColor = mForeColor
            If mFont IsNot Nothing Then st.Font = mFont
            If CInt(mTextAlign) >= 0 Then st.Alignment = ToAlignment(mTextAlign)
            If (mTextFormatFlags And iGStringFormatFlags.WordWrap) <> 0 Then st.WrapMode = DataGridViewTriState.True
        End Sub

        Friend Shared Function ToAlignment(ByVal a As iGContentAlignment) As DataGridViewContentAlignment
            Select Case a
                Case iGContentAlignment.TopRight : Return DataGridViewContentAlignment.TopRight
                Case iGContentAlignment.MiddleCenter : Return DataGridViewContentAlignment.MiddleCenter
                Case iGContentAlignment.MiddleRight : Return DataGridViewContentAlignment.MiddleRight
                Case Else : Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function
    End Class

    Public Class iGCellStyleDesign
        Inherits iGCellStyle

        Public Property Selectable As iGBool = iGBool.NotSet
        Public Property TextPosToImage As iGTextPosToImage
    End Class

    Public Class iGColHdrStyle
        Inherits Component

        Public Sub New(ByVal designTime As Boolean)
        End Sub

        Public Property Font As Font
        Public Property ForeColor As Color = Color.Empty
        Public Property TextAlign As iGContentAlignment = CType(-1, iGContentAlignment)
        Public Property ImageAlign As iGContentAlignment
    End Class

    Public Class iGPenStyle
        Public Sub New(ByVal color As Color, ByVal width As Integer, ByVal dashStyle As DashStyle)
            Me.Color = color
            Me.Width = width
            Me.DashStyle = dashStyle
        End Sub

        Public Property Color As Color
        Public Property Width As Integer
        Public Property DashStyle As DashStyle
    End Class

    Public Class iGColPattern
        Public Property Key As String
        Public Property Text As String
        Public Property Width As Integer = 60
        Public Property Visible As Boolean = True
        Public Property MaxWidth As Integer
        Public Property MinWidth As Integer
        Public Property CellStyle As iGCellStyle
        Public Property ColHdrStyle As iGColHdrStyle
        Public Property DefaultCellValue As Object
    End Class

    Public Class iGRowPattern
        Public Property Height As Integer
        Public Property NormalCellHeight As Integer
        Public Property Selectable As Boolean = True
        Public Property CellStyle As iGCellStyle
        Public Property Type As iGRowType = iGRowType.Normal
        Public Property Tag As Object
        Public Property Level As Integer

        Public Function Clone() As iGRowPattern
            Return DirectCast(MemberwiseClone(), iGRowPattern)
        End Function
    End Class

    Public Class iGCellPattern
        Public Property Value As Object
    End Class

    Public Class iGAutoGroupRowPattern
        Public Property Expanded As Boolean = True
        Public Property Height As Integer
    End Class

    Public Class iGHeader
        Private ReadOnly mGrid As iGrid

        Friend Sub New(ByVal grid As iGrid)
            mGrid = grid
        End Sub

        Public Property Height As Integer
            Get
                Return mGrid.InnerGrid.ColumnHeadersHeight
            End Get
            Set(value As Integer)
                If value > 3 Then mGrid.InnerGrid.ColumnHeadersHeight = value
            End Set
        End Property

        Public Property Appearance As iGControlPaintAppearance
        Public Property Font As Font
        Public Property SeparatingLine As iGPenStyle
    End Class

    Public Class iGRowHeader
        Private ReadOnly mGrid As iGrid

        Friend Sub New(ByVal grid As iGrid)
            mGrid = grid
        End Sub

        Public Property Visible As Boolean
            Get
                Return mGrid.InnerGrid.RowHeadersVisible
            End Get
            Set(value As Boolean)
                mGrid.InnerGrid.RowHeadersVisible = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mGrid.InnerGrid.RowHeadersWidth
            End Get
            Set(value As Integer)
                If value > 3 Then mGrid.InnerGrid.RowHeadersWidth = value
            End Set
        End Property

        Public Property Appearance As iGControlPaintAppearance
    End Class

    Public Class iGGridLines
        Public Property GroupRows As iGPenStyle
        Public Property Horizontal As iGPenStyle
        Public Property HorizontalExtended As iGPenStyle
        Public Property HorizontalLastRow As iGPenStyle
        Public Property Vertical As iGPenStyle
        Public Property VerticalExtended As iGPenStyle
        Public Property VerticalLastCol As iGPenStyle
    End Class

    Public Class iGFrozenArea
        Public Property RowsEdge As iGPenStyle
    End Class

    Public Class iGGroupBox
        Public Property Visible As Boolean
        Public Property BackColor As Color
        Public Property HintForeColor As Color
    End Class

    Public Class iGLayoutObject
        Public Property Flags As iGLayoutFlags
    End Class

    Public Class iGSearchAsType
        Public Property SearchCol As iGCol
        Public Property Mode As iGSearchAsTypeMode
        Public Property SearchText As String
        Public Property DisplayKeyboardHint As Boolean
        Public Property DisplaySearchText As Boolean
    End Class

    Public Class iGUIStrings
        Public Property GroupBoxHintText As String
        Public Property SearchWindowLabelNext As String
        Public Property SearchWindowLabelPrev As String
    End Class

    Public Class iGScrollBarCustBtn
        ''' <summary>
        ''' The image index, enabled flag and tag passed here are dropped in this stub, while iGrid
        ''' keeps them on the button along with its alignment, action and text.
        ''' </summary>
        Public Sub New(ByVal align As iGScrollBarCustBtnAlign, ByVal action As iGActions, ByVal imageIndex As Integer,
                       ByVal text As String, ByVal enabled As Boolean, ByVal tag As Object)
            Me.Align = align
            Me.Action = action
            Me.Text = text
        End Sub

        Public ReadOnly Property Align As iGScrollBarCustBtnAlign
        Public ReadOnly Property Action As iGActions
        Public ReadOnly Property Text As String
    End Class

    Public Class iGScrollBarCustBtnCollection
        Private ReadOnly mItems As New List(Of iGScrollBarCustBtn)

        Public Sub AddRange(ByVal buttons As iGScrollBarCustBtn())
            mItems.AddRange(buttons)
        End Sub

        Public Function Add(ByVal align As iGScrollBarCustBtnAlign, ByVal action As iGActions, ByVal text As String) As iGScrollBarCustBtn
            Dim b As New iGScrollBarCustBtn(align, action, -1, text, True, Nothing)
            mItems.Add(b)
            Return b
        End Function
    End Class

    Public Class iGScrollBar
        Public Property Visibility As iGScrollBarVisibility
        Public ReadOnly Property CustomButtons As New iGScrollBarCustBtnCollection
        Public Property SmallChange As Integer
    End Class

    ' The columns the grid is grouped by, as indices or keys, in order.
    Public Class iGSortObject
        Friend ReadOnly Items As New List(Of Object)

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Sub Add(ByVal colIndexOrKey As Object)
            Items.Add(colIndexOrKey)
        End Sub
    End Class

End Namespace
