' Stand-in for DevExpress WinForms (DevExpress.XtraGrid), written from the board's calls: a grid
' control that paints its bound rows through a banded view, pages through them and keeps its layout.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid

    Public Enum FormatConditionEnum
        None
        Equal
    End Enum

    ''' <summary>
    ''' Styles the rows (with ApplyToRow) whose Column value equals Value1.
    ''' </summary>
    Public Class StyleFormatCondition
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property ApplyToRow As Boolean
        Public Property Column As GridColumn
        Public Property Condition As FormatConditionEnum = FormatConditionEnum.None
        Public Property Value1 As Object
    End Class

    Public Class NavigatorButton
        Public Property Visible As Boolean = True
    End Class

    Public Class NavigatorButtons
        Public ReadOnly Property Append As New NavigatorButton
        Public ReadOnly Property CancelEdit As New NavigatorButton
        Public ReadOnly Property Edit As New NavigatorButton
        Public ReadOnly Property EndEdit As New NavigatorButton
        Public ReadOnly Property Remove As New NavigatorButton
    End Class

    Public Class ControlNavigator
        Public Property Name As String = ""
        Public ReadOnly Property Buttons As New NavigatorButtons
    End Class

    ''' <summary>
    ''' Shows the rows of DataSource and DataMember through its MainView, which paints them.
    ''' </summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Private mDataSource As Object
        Private mDataMember As String = ""
        Private mList As IList

        Public Sub New()
            Me.DoubleBuffered = True
            Me.ResizeRedraw = True
        End Sub

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                mList = Nothing
                Me.Invalidate()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return mDataMember
            End Get
            Set(value As String)
                mDataMember = value
                mList = Nothing
                Me.Invalidate()
            End Set
        End Property

        Public Property MainView As BaseView
        ''' <summary>
        ''' UseEmbeddedNavigator and EmbeddedNavigator are only kept in this stub and nothing is
        ''' drawn for them, where DevExpress shows a record navigator along the grid's bottom edge
        ''' when the flag is set.
        ''' </summary>
        Public Property UseEmbeddedNavigator As Boolean
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property ViewCollection As New List(Of BaseView)

        ' The bound rows, taken once and watched, so that every change to them repaints the grid.
        Friend ReadOnly Property List As IList
            Get
                If mList Is Nothing AndAlso mDataSource IsNot Nothing Then
                    mList = ListBindingHelper.GetList(mDataSource, mDataMember)
                    Dim bindingList = TryCast(mList, IBindingList)
                    If bindingList IsNot Nothing Then AddHandler bindingList.ListChanged, Sub() Me.Invalidate()
                End If
                Return mList
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If MainView IsNot Nothing Then MainView.Draw(e.Graphics)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumn
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Name As String = ""
        Public Property Visible As Boolean
        Public Property Width As Integer = 75
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Implements ISupportInitialize

        Public Property GridControl As GridControl
        Public Property Name As String = ""

        Friend MustOverride Sub Draw(g As Graphics)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Class GridRowsLoadInfo
        ' The pixel height of the area that the rows are drawn in.
        Public Property MaxRowsHeight As Integer
    End Class

    Public Class GridViewInfo
        Public ReadOnly Property RowsLoadInfo As New GridRowsLoadInfo
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class BandedGridColumn
        Inherits GridColumn
    End Class

    ''' <summary>
    ''' A header over columns, or over child bands.
    ''' </summary>
    Public Class GridBand
        Public Property Caption As String = ""
        Public Property Name As String = ""
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer
        Public Property Visible As Boolean = True
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Columns As New List(Of BandedGridColumn)
        Public ReadOnly Property Children As New List(Of GridBand)
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property BandPanel As New AppearanceObject
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property HorzLine As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
    End Class

    Public Class OptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class OptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
    End Class

    Public Class OptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
    End Class

    ''' <summary>
    ''' These options are only stored, like OptionsBehavior, OptionsCustomization and
    ''' OptionsSelection. Whatever their values, Draw never paints column headers, a group panel,
    ''' the row indicator or a focused row, and cells are never edited, unlike a DevExpress grid
    ''' view, which honours each of them.
    ''' </summary>
    Public Class OptionsView
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
    End Class

    ''' <summary>
    ''' Paints the grid's rows under band headers, one line a row, in the visible columns of the bands
    ''' in order; moves the focused row a page at a time and keeps the focused row in view.
    ''' </summary>
    Public Class BandedGridView
        Inherits BaseView

        Private TopRowHandle As Integer

        Public Sub New()
            ' Only changes to Appearance.Row repaint at once; a change to BandPanel, Empty or
            ' HorzLine shows at the grid's next paint, while DevExpress refreshes the view for
            ' each.
            AddHandler Appearance.Row.Changed, Sub() Me.Invalidate()
        End Sub

        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property Bands As New List(Of GridBand)
        Public ReadOnly Property Columns As New List(Of BandedGridColumn)
        Public ReadOnly Property FormatConditions As New List(Of StyleFormatCondition)
        Public ReadOnly Property OptionsBehavior As New OptionsBehavior
        Public ReadOnly Property OptionsCustomization As New OptionsCustomization
        Public ReadOnly Property OptionsSelection As New OptionsSelection
        Public ReadOnly Property OptionsView As New OptionsView
        ''' <summary>
        ''' Setting this directly neither repaints nor moves TopRowHandle in this stub; only
        ''' MoveFirst and MoveNextPage do, where DevExpress brings a newly focused row into view.
        ''' </summary>
        Public Property FocusedRowHandle As Integer

        Public ReadOnly Property RowCount As Integer
            Get
                Dim rows = If(GridControl Is Nothing, Nothing, GridControl.List)
                Return If(rows Is Nothing, 0, rows.Count)
            End Get
        End Property

        Public Sub MoveFirst()
            FocusedRowHandle = 0
            TopRowHandle = 0
            Me.Invalidate()
        End Sub

        ' Moves the focus one page of wholly visible rows on, to the last row at most, and shows that
        ' page, filled up from the rows above it at the end of the list.
        Public Sub MoveNextPage()
            If RowCount = 0 Then Return
            Dim pageRows = Math.Max(1, RowsHeight() \ RowHeight())
            FocusedRowHandle = Math.Min(FocusedRowHandle + pageRows, RowCount - 1)
            TopRowHandle = Math.Min(FocusedRowHandle, Math.Max(0, RowCount - pageRows))
            Me.Invalidate()
        End Sub

        Public Function GetViewInfo() As GridViewInfo
            Dim info As New GridViewInfo
            info.RowsLoadInfo.MaxRowsHeight = RowsHeight()
            Return info
        End Function

        ' Writes each band's and column's width and visibility to the file.
        Public Sub SaveLayoutToXml(xmlFile As String)
            ' Only band and column names, widths and visibility go to the file, in this stub's own
            ' element layout. A DevExpress layout file stores much more of the view under another
            ' schema, so a file written by one cannot be restored by the other.
            Dim layout = <Layout>
                             <%= From band In AllBands(Bands) Select <Band Name=<%= band.Name %> Width=<%= band.Width %> Visible=<%= band.Visible %>/> %>
                             <%= From column In Columns Select <Column Name=<%= column.Name %> Width=<%= column.Width %> Visible=<%= column.Visible %>/> %>
                         </Layout>
            layout.Save(xmlFile)
        End Sub

        ' Reads back what SaveLayoutToXml wrote, for the bands and columns that the file names.
        Public Sub RestoreLayoutFromXml(xmlFile As String)
            Dim layout = XElement.Load(xmlFile)
            For Each band In AllBands(Bands)
                Dim saved = layout.<Band>.FirstOrDefault(Function(e) e.@Name = band.Name)
                If saved IsNot Nothing Then
                    band.Width = CInt(saved.@Width)
                    band.Visible = CBool(saved.@Visible)
                End If
            Next
            For Each column In Columns
                Dim saved = layout.<Column>.FirstOrDefault(Function(e) e.@Name = column.Name)
                If saved IsNot Nothing Then
                    column.Width = CInt(saved.@Width)
                    column.Visible = CBool(saved.@Visible)
                End If
            Next
            Me.Invalidate()
        End Sub

        Friend Overrides Sub Draw(g As Graphics)
            Dim bounds = GridControl.ClientRectangle
            Using emptyBrush As New SolidBrush(ColorOr(Appearance.Empty.BackColor, SystemColors.Window))
                g.FillRectangle(emptyBrush, bounds)
            End Using
            DrawBands(g, Bands, 0, 0, Levels(Bands))

            Dim rows = GridControl.List
            If rows Is Nothing Then Return
            Dim fields = ListBindingHelper.GetListItemProperties(rows)
            Dim shownColumns = LeafColumns(Bands).ToList()
            Dim rowFont = If(Appearance.Row.Font, GridControl.Font)
            Dim rowHeight = Me.RowHeight()
            Dim y = HeaderHeight()
            For handle = TopRowHandle To rows.Count - 1
                If y >= bounds.Bottom Then Exit For
                Dim row = rows(handle)
                Dim foreColor = ColorOr(Appearance.Row.ForeColor, SystemColors.WindowText)
                Dim backColor = ColorOr(Appearance.Row.BackColor, SystemColors.Window)
                ' Only Equal conditions with ApplyToRow take effect here; DevExpress also applies
                ' the other condition kinds, and without ApplyToRow it styles just the condition
                ' column's cell.
                For Each condition In FormatConditions
                    If condition.ApplyToRow AndAlso condition.Condition = FormatConditionEnum.Equal AndAlso
                       Object.Equals(FieldValue(fields, row, condition.Column), condition.Value1) Then
                        foreColor = ColorOr(condition.Appearance.ForeColor, foreColor)
                        backColor = ColorOr(condition.Appearance.BackColor, backColor)
                    End If
                Next
                Dim x = 0
                For Each column In shownColumns
                    Dim cell As New Rectangle(x, y, column.Width, rowHeight)
                    Using backBrush As New SolidBrush(backColor)
                        g.FillRectangle(backBrush, cell)
                    End Using
                    DrawCell(g, column, FieldValue(fields, row, column), cell, rowFont, foreColor)
                    x += column.Width
                Next
                Using linePen As New Pen(ColorOr(Appearance.HorzLine.BackColor, SystemColors.ControlDark))
                    g.DrawLine(linePen, 0, y + rowHeight - 1, x, y + rowHeight - 1)
                End Using
                y += rowHeight
            Next
        End Sub

        ' A check column shows its picture for the value; any other column its text, in DisplayFormat.
        Private Shared Sub DrawCell(g As Graphics, column As GridColumn, value As Object, cell As Rectangle, font As Font, foreColor As Color)
            Dim check = TryCast(column.ColumnEdit, RepositoryItemCheckEdit)
            If check IsNot Nothing Then
                Dim picture = If(Object.Equals(value, check.ValueChecked), check.PictureChecked,
                                 If(Object.Equals(value, check.ValueUnchecked), check.PictureUnchecked, check.PictureGrayed))
                If picture IsNot Nothing Then
                    g.DrawImage(picture, cell.X + (cell.Width - picture.Width) \ 2, cell.Y + (cell.Height - picture.Height) \ 2, picture.Width, picture.Height)
                End If
                Return
            End If
            Dim text = Convert.ToString(value)
            If column.DisplayFormat.FormatType <> FormatType.None AndAlso TypeOf value Is IFormattable Then
                text = DirectCast(value, IFormattable).ToString(column.DisplayFormat.FormatString, Nothing)
            End If
            TextRenderer.DrawText(g, text, font, cell, foreColor, Alignment(column.AppearanceCell) Or TextFormatFlags.EndEllipsis)
        End Sub

        ' Draws the bands from x on, at the given level: a band with children takes one level over
        ' them, a band without children reaches down to the rows.
        Private Sub DrawBands(g As Graphics, bandList As IEnumerable(Of GridBand), x As Integer, level As Integer, levelCount As Integer)
            Dim levelHeight = BandLevelHeight()
            For Each band In bandList.Where(Function(b) b.Visible)
                Dim width = BandWidth(band)
                Dim height = If(band.Children.Count > 0, levelHeight, (levelCount - level) * levelHeight)
                Dim header As New Rectangle(x, level * levelHeight, width, height)
                Using backBrush As New SolidBrush(ColorOr(Appearance.BandPanel.BackColor, SystemColors.Control))
                    g.FillRectangle(backBrush, header)
                End Using
                g.DrawRectangle(SystemPens.ControlDark, header.X, header.Y, header.Width - 1, header.Height - 1)
                TextRenderer.DrawText(g, band.Caption, If(band.AppearanceHeader.Font, BandFont()), header,
                                      ColorOr(Appearance.BandPanel.ForeColor, SystemColors.ControlText),
                                      Alignment(Appearance.BandPanel) Or TextFormatFlags.WordBreak)
                If band.Children.Count > 0 Then DrawBands(g, band.Children, x, level + 1, levelCount)
                x += width
            Next
        End Sub

        Private Shared Function Alignment(appearance As AppearanceObject) As TextFormatFlags
            Dim horizontal = If(appearance.TextOptions.HAlignment = HorzAlignment.Center, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left)
            Return horizontal Or TextFormatFlags.VerticalCenter
        End Function

        Private Shared Function FieldValue(fields As PropertyDescriptorCollection, row As Object, column As GridColumn) As Object
            Dim field = If(column Is Nothing, Nothing, fields.Find(column.FieldName, True))
            Return If(field Is Nothing, Nothing, field.GetValue(row))
        End Function

        Private Shared Function ColorOr(value As Color, fallback As Color) As Color
            Return If(value.IsEmpty, fallback, value)
        End Function

        ' A band is as wide as its children, or as its visible columns.
        Private Shared Function BandWidth(band As GridBand) As Integer
            Return LeafColumns({band}).Sum(Function(c) c.Width)
        End Function

        Private Shared Function LeafColumns(bandList As IEnumerable(Of GridBand)) As IEnumerable(Of BandedGridColumn)
            Return bandList.Where(Function(b) b.Visible).SelectMany(
                Function(b) If(b.Children.Count > 0, LeafColumns(b.Children), b.Columns.Where(Function(c) c.Visible)))
        End Function

        Private Shared Function AllBands(bandList As IEnumerable(Of GridBand)) As IEnumerable(Of GridBand)
            Return bandList.SelectMany(Function(b) {b}.Concat(AllBands(b.Children)))
        End Function

        Private Shared Function Levels(bandList As IEnumerable(Of GridBand)) As Integer
            Return If(bandList.Any(), bandList.Max(Function(b) 1 + Levels(b.Children)), 0)
        End Function

        Private Function BandFont() As Font
            Return If(Appearance.BandPanel.Font, GridControl.Font)
        End Function

        Private Function BandLevelHeight() As Integer
            Return BandFont().Height * 2 + 4
        End Function

        Private Function HeaderHeight() As Integer
            Return Levels(Bands) * BandLevelHeight()
        End Function

        Private Function RowHeight() As Integer
            Return If(Appearance.Row.Font, GridControl.Font).Height + 8
        End Function

        Private Function RowsHeight() As Integer
            Return GridControl.ClientSize.Height - HeaderHeight()
        End Function

        Private Sub Invalidate()
            If GridControl IsNot Nothing Then GridControl.Invalidate()
        End Sub
    End Class

End Namespace
