' Stand-in for the MSFlexGrid ActiveX control (MSFlexGridLib.MSFlexGrid): a grid painted on a WinForms control, with VB6's semantics.
Imports VBLibrary.MSFlexGridLib

Namespace VBLibrary
    ''' <summary>
    ''' The grid. Rows and columns count from 0; the first FixedRows rows and FixedCols columns are the fixed (header)
    ''' cells, part of the same numbering. Widths are in twips. VB6MSFlexGrid below adds the accessor methods the code
    ''' calls (set_ColWidth, ...), which VB does not allow in the class that declares the indexed properties.
    ''' </summary>
    Public Class VB6MSFlexGridBase
        Inherits VB6Control

        Private Class Cell
            Public Text As String = ""
            Public Align As Integer = -1      ' -1: as the column
            Public Picture As Image
        End Class

        Private Class Column
            Public Width As Integer = -1      ' twips; -1: the default width
            Public Align As AlignmentSettings = AlignmentSettings.flexAlignGeneral
            Public FixedAlign As Integer = -1 ' -1: as the column
        End Class

        Private Const DefaultColWidth As Integer = 960

        Private ReadOnly mCells As New List(Of Cell())
        Private ReadOnly mColumns As New List(Of Column)
        Private mFixedRows As Integer = 1
        Private mFixedCols As Integer = 1
        Private mRow, mCol, mRowSel, mColSel As Integer
        Private mTopRow, mLeftCol As Integer
        Private mRedraw As Boolean = True
        Private mInitializing As Boolean
        Private mFormatString As String
        Private mResizeCol As Integer = -1
        Private mResizeX, mResizeWidth As Integer
        Private mShowV, mShowH As Boolean
        Private ReadOnly mVScroll As New VScrollBar With {.Dock = DockStyle.Right, .Visible = False}
        Private ReadOnly mHScroll As New HScrollBar With {.Dock = DockStyle.Bottom, .Visible = False}

        ''' <summary>VB6 DblClick (WinForms' DoubleClick under its VB6 name).</summary>
        Public Event DblClick()

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
            AddHandler mVScroll.ValueChanged, Sub() ScrollTo(mFixedRows + mVScroll.Value, mLeftCol)
            AddHandler mHScroll.ValueChanged, Sub() ScrollTo(mTopRow, mFixedCols + mHScroll.Value)
            Controls.Add(mVScroll)
            Controls.Add(mHScroll)
            Cols = 2
            Rows = 2
            mRow = 1 : mCol = 1 : mRowSel = 1 : mColSel = 1
        End Sub

        Public Property AllowBigSelection() As Boolean = True
        Public Property AllowUserResizing() As AllowUserResizeSettings
        Public Property Appearance() As AppearanceSettings = AppearanceSettings.flex3D
        Public Property BackColorBkg() As Color
        Public Property BackColorFixed() As Color
        Public Property BackColorSel() As Color
        Public Property BorderStyle() As BorderStyleSettings = BorderStyleSettings.flexBorderSingle
        Public Property FocusRect() As FocusRectSettings = FocusRectSettings.flexFocusLight
        Public Property ForeColorFixed() As Color
        Public Property ForeColorSel() As Color
        Public Property GridColor() As Color
        Public Property GridColorFixed() As Color
        Public Property GridLines() As GridLineSettings = GridLineSettings.flexGridFlat
        Public Property GridLinesFixed() As GridLineSettings = GridLineSettings.flexGridFlat
        Public Property GridLineWidth() As Short = 1
        Public Property HighLight() As HighLightSettings = HighLightSettings.flexHighlightAlways
        Public Property SelectionMode() As SelectionModeSettings
        ''' <summary>Merging also needs MergeRow/MergeCol, which the code never sets: cells show unmerged, as in VB6.</summary>
        Public Property MergeCells() As MergeCellsSettings

        Public Property ScrollBars() As ScrollBarsSettings
            Get
                Return mScrollBars
            End Get
            Set(ByVal value As ScrollBarsSettings)
                mScrollBars = value
                Changed(True)
            End Set
        End Property
        Private mScrollBars As ScrollBarsSettings = ScrollBarsSettings.flexScrollBarBoth

        ''' <summary>
        ''' False holds back repainting while the code fills the grid; True repaints. The designer files carry False
        ''' for every grid (a run-time switch the migration wrote out), so a value given while the designer code
        ''' initializes the grid is not taken, else those grids would never paint.
        ''' </summary>
        Public Property Redraw() As Boolean
            Get
                Return mRedraw
            End Get
            Set(ByVal value As Boolean)
                If mInitializing Then Return
                mRedraw = value
                Changed(True)
            End Set
        End Property

        Public Property Rows() As Integer
            Get
                Return mCells.Count
            End Get
            Set(ByVal value As Integer)
                Do While mCells.Count > value
                    mCells.RemoveAt(mCells.Count - 1)
                Loop
                Do While mCells.Count < value
                    mCells.Add(New Cell(mColumns.Count - 1) {})
                Loop
                mFixedRows = Math.Min(mFixedRows, value)
                mRow = Math.Max(0, Math.Min(mRow, value - 1))
                mRowSel = Math.Max(0, Math.Min(mRowSel, value - 1))
                Changed(True)
            End Set
        End Property

        Public Property Cols() As Integer
            Get
                Return mColumns.Count
            End Get
            Set(ByVal value As Integer)
                Do While mColumns.Count > value
                    mColumns.RemoveAt(mColumns.Count - 1)
                Loop
                Do While mColumns.Count < value
                    mColumns.Add(New Column())
                Loop
                For i = 0 To mCells.Count - 1
                    Dim cells = mCells(i)
                    Array.Resize(cells, value)
                    mCells(i) = cells
                Next
                mFixedCols = Math.Min(mFixedCols, value)
                mCol = Math.Max(0, Math.Min(mCol, value - 1))
                mColSel = Math.Max(0, Math.Min(mColSel, value - 1))
                Changed(True)
            End Set
        End Property

        ''' <summary>Fixed rows at the top; more than Rows makes the grid grow to hold them.</summary>
        Public Property FixedRows() As Integer
            Get
                Return mFixedRows
            End Get
            Set(ByVal value As Integer)
                If value > Rows Then Rows = value
                mFixedRows = value
                Changed(True)
            End Set
        End Property

        Public Property FixedCols() As Integer
            Get
                Return mFixedCols
            End Get
            Set(ByVal value As Integer)
                If value > Cols Then Cols = value
                mFixedCols = value
                Changed(True)
            End Set
        End Property

        ''' <summary>The current row; setting it (or Col) makes the current cell the whole selection.</summary>
        Public Property Row() As Integer
            Get
                Return mRow
            End Get
            Set(ByVal value As Integer)
                CheckRow(value)
                mRow = value : mRowSel = value : mColSel = mCol
                Changed(False)
            End Set
        End Property

        Public Property Col() As Integer
            Get
                Return mCol
            End Get
            Set(ByVal value As Integer)
                CheckCol(value)
                mCol = value : mColSel = value : mRowSel = mRow
                Changed(False)
            End Set
        End Property

        ''' <summary>The other end of the selection (the row the user picked, with Row).</summary>
        Public Property RowSel() As Integer
            Get
                Return mRowSel
            End Get
            Set(ByVal value As Integer)
                CheckRow(value)
                mRowSel = value
                Changed(False)
            End Set
        End Property

        Public Property ColSel() As Integer
            Get
                Return mColSel
            End Get
            Set(ByVal value As Integer)
                CheckCol(value)
                mColSel = value
                Changed(False)
            End Set
        End Property

        ''' <summary>The text of the current cell (Row, Col).</summary>
        Public Overrides Property Text() As String
            Get
                If mCells Is Nothing Then Return ""
                Return TextMatrix(mRow, mCol)
            End Get
            Set(ByVal value As String)
                If mCells Is Nothing Then Return
                TextMatrix(mRow, mCol) = value
            End Set
        End Property

        Public Property TextMatrix(ByVal Row As Integer, ByVal Col As Integer) As String
            Get
                Dim c = CellAt(Row, Col, False)
                Return If(c Is Nothing, "", c.Text)
            End Get
            Set(ByVal value As String)
                CellAt(Row, Col, True).Text = If(value, "")
                Changed(False)
            End Set
        End Property

        ''' <summary>Alignment of the current cell; until set, the cell takes its column's.</summary>
        Public Property CellAlignment() As AlignmentSettings
            Get
                Return AlignmentOf(mRow, mCol)
            End Get
            Set(ByVal value As AlignmentSettings)
                CellAt(mRow, mCol, True).Align = value
                Changed(False)
            End Set
        End Property

        ''' <summary>The picture of the current cell (Nothing for none).</summary>
        Public Property CellPicture() As Image
            Get
                Dim c = CellAt(mRow, mCol, False)
                Return If(c Is Nothing, Nothing, c.Picture)
            End Get
            Set(ByVal value As Image)
                CellAt(mRow, mCol, True).Picture = value
                Changed(False)
            End Set
        End Property

        ''' <summary>Width of a column in twips.</summary>
        Public Property ColWidth(ByVal Index As Integer) As Integer
            Get
                CheckCol(Index)
                Dim w = mColumns(Index).Width
                Return If(w < 0, DefaultColWidth, w)
            End Get
            Set(ByVal value As Integer)
                CheckCol(Index)
                mColumns(Index).Width = value
                Changed(True)
            End Set
        End Property

        Public Property ColAlignment(ByVal Index As Integer) As AlignmentSettings
            Get
                CheckCol(Index)
                Return mColumns(Index).Align
            End Get
            Set(ByVal value As AlignmentSettings)
                CheckCol(Index)
                mColumns(Index).Align = value
                Changed(False)
            End Set
        End Property

        ''' <summary>Alignment of the column's fixed cells; until set, they take the column's alignment.</summary>
        Public Property FixedAlignment(ByVal Index As Integer) As AlignmentSettings
            Get
                CheckCol(Index)
                Dim a = mColumns(Index).FixedAlign
                Return If(a < 0, mColumns(Index).Align, CType(a, AlignmentSettings))
            End Get
            Set(ByVal value As AlignmentSettings)
                CheckCol(Index)
                mColumns(Index).FixedAlign = value
                Changed(False)
            End Set
        End Property

        ''' <summary>Column captions of row 0, separated by "|"; a leading &lt;, ^ or &gt; aligns the column left, centre or right.</summary>
        Public Property FormatString() As String
            Get
                Return mFormatString
            End Get
            Set(ByVal value As String)
                mFormatString = value
                If String.IsNullOrEmpty(value) Then Return
                ' Only the text before the first ";" is read, and no column width changes.
                ' MSFlexGrid instead puts the text after ";" into the fixed column as row
                ' headings, and it sizes each column to fit its caption.
                Dim parts = value.Split(";"c)(0).Split("|"c)
                If Cols < parts.Length Then Cols = parts.Length
                If Rows = 0 Then Rows = 1
                For i = 0 To parts.Length - 1
                    Dim p = parts(i)
                    Dim k = If(p = "", -1, "<^>".IndexOf(p(0)))
                    If k >= 0 Then
                        p = p.Substring(1)
                        mColumns(i).Align = CType(1 + 3 * k, AlignmentSettings)
                    End If
                    TextMatrix(0, i) = p
                Next
            End Set
        End Property

        ''' <summary>Empties every cell (text, picture, alignment), fixed ones included; Rows and Cols stay.</summary>
        Public Sub Clear()
            For Each cells In mCells
                Array.Clear(cells, 0, cells.Length)
            Next
            Changed(False)
        End Sub

        Public Sub SetFocus()
            Focus()
        End Sub

        ''' <summary>The control the grid sits in; setting it moves the grid there.</summary>
        Public Shadows Property Container() As Control
            Get
                Return Parent
            End Get
            Set(ByVal value As Control)
                value.Controls.Add(Me)
            End Set
        End Property

        Public Overrides Sub BeginInit()
            MyBase.BeginInit()
            mInitializing = True
        End Sub

        Public Overrides Sub EndInit()
            mInitializing = False
            MyBase.EndInit()
            Changed(True)
        End Sub

        ' ---- cells ----

        Private Sub CheckRow(ByVal r As Integer)
            If r < 0 OrElse r >= Rows Then Err.Raise(30009, "MSFlexGrid", "Invalid Row value")
        End Sub

        Private Sub CheckCol(ByVal c As Integer)
            If c < 0 OrElse c >= Cols Then Err.Raise(30010, "MSFlexGrid", "Invalid Col value")
        End Sub

        Private Function CellAt(ByVal r As Integer, ByVal c As Integer, ByVal create As Boolean) As Cell
            CheckRow(r)
            CheckCol(c)
            If create AndAlso mCells(r)(c) Is Nothing Then mCells(r)(c) = New Cell()
            Return mCells(r)(c)
        End Function

        Private Function AlignmentOf(ByVal r As Integer, ByVal c As Integer) As AlignmentSettings
            Dim cell = CellAt(r, c, False)
            If cell IsNot Nothing AndAlso cell.Align >= 0 Then Return CType(cell.Align, AlignmentSettings)
            Return If(r < mFixedRows, FixedAlignment(c), mColumns(c).Align)
        End Function

        ' ---- display ----

        Private Sub Changed(ByVal layout As Boolean)
            If Not mRedraw OrElse mInitializing OrElse mCells Is Nothing Then Return
            If layout Then ScrollTo(mTopRow, mLeftCol)
            Invalidate()
        End Sub

        Private Function RowPx() As Integer
            Return Font.Height + 3
        End Function

        Private Function ColPx(ByVal c As Integer) As Integer
            Return VB6Support.TwipsToPixels(ColWidth(c))
        End Function

        Private Function DataArea() As Rectangle
            Dim r = ClientRectangle
            If mShowV Then r.Width -= mVScroll.Width
            If mShowH Then r.Height -= mHScroll.Height
            Return r
        End Function

        Private Function PageRows() As Integer
            Return Math.Max(1, (DataArea().Height - mFixedRows * RowPx()) \ RowPx())
        End Function

        ''' <summary>Scrolls so that top and left are the first scrolling row and column, and sets the scroll bars to match.</summary>
        Private Sub ScrollTo(ByVal top As Integer, ByVal left As Integer)
            Dim totalW = 0
            For c = 0 To Cols - 1
                totalW += ColPx(c)
            Next
            mShowV = (mScrollBars And ScrollBarsSettings.flexScrollBarVertical) <> 0 AndAlso Rows * RowPx() > ClientSize.Height
            mShowH = (mScrollBars And ScrollBarsSettings.flexScrollBarHorizontal) <> 0 AndAlso
                     totalW > ClientSize.Width - If(mShowV, mVScroll.Width, 0)
            mVScroll.Visible = mShowV
            mHScroll.Visible = mShowH
            mTopRow = Math.Max(mFixedRows, Math.Min(top, Rows - PageRows()))
            mLeftCol = If(totalW <= DataArea().Width, mFixedCols, Math.Max(mFixedCols, Math.Min(left, Cols - 1)))
            mVScroll.Maximum = Math.Max(0, Rows - mFixedRows - 1)
            mVScroll.LargeChange = PageRows()
            If mVScroll.Value <> mTopRow - mFixedRows Then mVScroll.Value = mTopRow - mFixedRows
            mHScroll.Maximum = Math.Max(0, Cols - mFixedCols - 1)
            If mHScroll.Value <> mLeftCol - mFixedCols Then mHScroll.Value = Math.Min(mHScroll.Maximum, mLeftCol - mFixedCols)
            Invalidate()
        End Sub

        ''' <summary>The rows on screen: the fixed ones, then the scrolling ones from the top row down.</summary>
        Private Iterator Function VisibleRows() As IEnumerable(Of Integer)
            Dim room = DataArea().Height
            Dim r = If(mFixedRows > 0, 0, mTopRow)
            Do While r < Rows AndAlso room > 0
                Yield r
                room -= RowPx()
                r = If(r + 1 = mFixedRows, Math.Max(mTopRow, mFixedRows), r + 1)
            Loop
        End Function

        Private Iterator Function VisibleCols() As IEnumerable(Of Integer)
            Dim room = DataArea().Width
            Dim c = If(mFixedCols > 0, 0, mLeftCol)
            Do While c < Cols AndAlso room > 0
                Yield c
                room -= ColPx(c)
                c = If(c + 1 = mFixedCols, Math.Max(mLeftCol, mFixedCols), c + 1)
            Loop
        End Function

        Private Function IsSelected(ByVal r As Integer, ByVal c As Integer) As Boolean
            If HighLight = HighLightSettings.flexHighlightNever OrElse (HighLight = HighLightSettings.flexHighlightWithFocus AndAlso Not Focused) Then Return False
            ' Only flexSelectionByRow is treated as a special case here, so flexSelectionByColumn
            ' highlights the same way as free selection. MSFlexGrid in that mode selects whole
            ' columns.
            Dim byRow = SelectionMode = SelectionModeSettings.flexSelectionByRow
            If Not byRow AndAlso mRow = mRowSel AndAlso mCol = mColSel Then Return False
            Return r >= Math.Min(mRow, mRowSel) AndAlso r <= Math.Max(mRow, mRowSel) AndAlso
                   (byRow OrElse (c >= Math.Min(mCol, mColSel) AndAlso c <= Math.Max(mCol, mColSel)))
        End Function

        Private Shared ReadOnly HorizontalFlags() As TextFormatFlags = {TextFormatFlags.Left, TextFormatFlags.HorizontalCenter, TextFormatFlags.Right}
        Private Shared ReadOnly VerticalFlags() As TextFormatFlags = {TextFormatFlags.Top, TextFormatFlags.VerticalCenter, TextFormatFlags.Bottom}

        Private Shared Function Pick(ByVal value As Color, ByVal byDefault As Color) As Color
            Return If(value.IsEmpty, byDefault, value)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(Pick(BackColorBkg, SystemColors.AppWorkspace))
            Dim y = 0
            For Each r In VisibleRows()
                Dim x = 0
                For Each c In VisibleCols()
                    PaintCell(g, r, c, New Rectangle(x, y, ColPx(c), RowPx()))
                    x += ColPx(c)
                Next
                y += RowPx()
            Next
            If BorderStyle <> BorderStyleSettings.flexBorderNone Then
                ControlPaint.DrawBorder3D(g, ClientRectangle, If(Appearance = AppearanceSettings.flex3D, Border3DStyle.SunkenOuter, Border3DStyle.Flat))
            End If
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintCell(ByVal g As Graphics, ByVal r As Integer, ByVal c As Integer, ByVal rect As Rectangle)
            Dim isFixed = r < mFixedRows OrElse c < mFixedCols
            Dim back = BackColor, fore = ForeColor
            If isFixed Then
                back = Pick(BackColorFixed, SystemColors.Control)
                fore = Pick(ForeColorFixed, SystemColors.ControlText)
            ElseIf IsSelected(r, c) Then
                back = Pick(BackColorSel, SystemColors.Highlight)
                fore = Pick(ForeColorSel, SystemColors.HighlightText)
            End If
            Using b As New SolidBrush(back)
                g.FillRectangle(b, rect)
            End Using
            Dim cell = mCells(r)(c)
            If cell IsNot Nothing Then
                If cell.Picture IsNot Nothing Then
                    g.DrawImage(cell.Picture, rect.X + 1, rect.Y + (rect.Height - cell.Picture.Height) \ 2, cell.Picture.Width, cell.Picture.Height)
                End If
                Dim a = CInt(AlignmentOf(r, c))
                If a = AlignmentSettings.flexAlignGeneral Then a = If(IsNumeric(cell.Text), AlignmentSettings.flexAlignRightCenter, AlignmentSettings.flexAlignLeftCenter)
                Dim flags = TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix Or HorizontalFlags(a \ 3) Or VerticalFlags(a Mod 3)
                TextRenderer.DrawText(g, cell.Text, Font, Rectangle.Inflate(rect, -2, 0), fore, flags)
            End If
            If If(isFixed, GridLinesFixed, GridLines) <> GridLineSettings.flexGridNone Then
                Using p As New Pen(If(isFixed, Pick(GridColorFixed, SystemColors.ControlDark), Pick(GridColor, Color.Silver)), Math.Max(1, CInt(GridLineWidth)))
                    g.DrawLine(p, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
                    g.DrawLine(p, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
                End Using
            End If
            If r = mRow AndAlso c = mCol AndAlso Focused AndAlso FocusRect <> FocusRectSettings.flexFocusNone Then
                ControlPaint.DrawFocusRectangle(g, rect)
            End If
        End Sub

        ' ---- mouse and keys ----

        Private Function HitTest(ByVal p As Point, ByRef row As Integer, ByRef col As Integer) As Boolean
            row = -1 : col = -1
            Dim y = 0
            For Each r In VisibleRows()
                y += RowPx()
                If p.Y < y Then row = r : Exit For
            Next
            Dim x = 0
            For Each c In VisibleCols()
                x += ColPx(c)
                If p.X < x Then col = c : Exit For
            Next
            Return row >= 0 AndAlso col >= 0 AndAlso DataArea().Contains(p)
        End Function

        ''' <summary>The column whose right edge is under the mouse in the fixed rows (for resizing), or -1.</summary>
        Private Function BorderAt(ByVal p As Point) As Integer
            ' Any setting other than flexResizeNone lets the user drag column borders in the fixed
            ' rows, and rows can never be resized. MSFlexGrid also resizes rows under
            ' flexResizeRows and flexResizeBoth, and limits column resizing to flexResizeColumns
            ' and flexResizeBoth.
            If AllowUserResizing = AllowUserResizeSettings.flexResizeNone OrElse p.Y >= mFixedRows * RowPx() Then Return -1
            Dim x = 0
            For Each c In VisibleCols()
                x += ColPx(c)
                If Math.Abs(p.X - x) <= 2 Then Return c
            Next
            Return -1
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If CanFocus AndAlso Not Focused Then Focus()
            If e.Button = MouseButtons.Left Then
                mResizeCol = BorderAt(e.Location)
                mResizeX = e.X
                If mResizeCol >= 0 Then mResizeWidth = ColPx(mResizeCol)
                Dim r, c As Integer
                If mResizeCol < 0 AndAlso HitTest(e.Location, r, c) Then
                    ' A click on a fixed cell leaves the selection as it was, whatever
                    ' AllowBigSelection holds, and dragging does not extend the selection. No
                    ' RowColChange or SelChange is raised here. MSFlexGrid selects the whole row
                    ' or column on a fixed-cell click when AllowBigSelection is True, extends the
                    ' selection by dragging, and raises those events as the current cell or
                    ' selection moves.
                    If r >= mFixedRows AndAlso c >= mFixedCols Then mRow = r : mRowSel = r : mCol = c : mColSel = c
                    Invalidate()
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If mResizeCol >= 0 AndAlso e.Button = MouseButtons.Left Then
                ColWidth(mResizeCol) = CInt(VB6Support.PixelsToTwips(Math.Max(2, mResizeWidth + e.X - mResizeX)))
            Else
                Cursor = If(BorderAt(e.Location) >= 0, Cursors.VSplit, Cursors.Default)
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            mResizeCol = -1
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            ScrollTo(mTopRow - Math.Sign(e.Delta) * 3, mLeftCol)
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick()
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>The arrow and page keys move the current cell within the scrolling cells and keep it on screen.</summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Dim r = mRow, c = mCol
            ' Home, End and Shift with an arrow key fall to Case Else and do nothing. In
            ' MSFlexGrid, Home and End move to the first and last column, and Shift with an arrow
            ' key extends the selection instead of moving it.
            Select Case e.KeyCode
                Case Keys.Up : r -= 1
                Case Keys.Down : r += 1
                Case Keys.Left : c -= 1
                Case Keys.Right : c += 1
                Case Keys.PageUp : r -= PageRows()
                Case Keys.PageDown : r += PageRows()
                Case Else : Return
            End Select
            r = Math.Min(Math.Max(r, mFixedRows), Rows - 1)
            c = Math.Min(Math.Max(c, mFixedCols), Cols - 1)
            If r < mFixedRows OrElse c < mFixedCols Then Return
            mRow = r : mRowSel = r : mCol = c : mColSel = c
            Dim top = If(r < mTopRow, r, If(r >= mTopRow + PageRows(), r - PageRows() + 1, mTopRow))
            Dim lastCol = mLeftCol, x = 0
            For Each v In VisibleCols()
                x += ColPx(v)
                If x <= DataArea().Width Then lastCol = v
            Next
            ScrollTo(top, If(c < mLeftCol, c, If(c > lastCol, mLeftCol + c - lastCol, mLeftCol)))
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Changed(True)
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            Changed(True)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub
    End Class

    ''' <summary>The grid with the accessor methods the code calls in place of the indexed properties.</summary>
    Public Class VB6MSFlexGrid
        Inherits VB6MSFlexGridBase

        Public Shadows Sub set_ColWidth(ByVal Index As Integer, ByVal value As Integer)
            ColWidth(Index) = value
        End Sub

        Public Shadows Sub set_ColAlignment(ByVal Index As Integer, ByVal value As AlignmentSettings)
            ColAlignment(Index) = value
        End Sub

        Public Shadows Sub set_FixedAlignment(ByVal Index As Integer, ByVal value As AlignmentSettings)
            FixedAlignment(Index) = value
        End Sub
    End Class
End Namespace
