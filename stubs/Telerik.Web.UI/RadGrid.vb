' A stand-in for Telerik's RadGrid, which no registry here serves. It holds only what the page calls and hands
' the table, its paging and its sorting on to System.Web's GridView.

Namespace Telerik.Web.UI

    Public Enum GridChildLoadMode
        ServerBind
    End Enum

    Public Enum GridPagerMode
        Advanced
    End Enum

    Public Enum AnimationType
        OutQuint
    End Enum

    Public Class GridNeedDataSourceEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' Mode is held but never read in this stub: InitializePager always adds the go-to-page and
    ''' page-size boxes. In Telerik, only the Advanced pager mode shows those boxes.
    ''' </summary>
    Public Class GridPagerStyle
        Public Property Mode As GridPagerMode
    End Class

    Public Class GridGroupingSettings
        Public Property CaseSensitive As Boolean
    End Class

    Public Class GridSelecting
        Public Property AllowRowSelect As Boolean
    End Class

    Public Class GridResizing
        Public Property AllowResizeToFit As Boolean
        Public Property AllowColumnResize As Boolean
        Public Property AllowRowResize As Boolean
        Public Property ResizeGridOnColumnResize As Boolean
        Public Property ClipCellContentOnResize As Boolean
        Public Property EnableRealTimeResize As Boolean
    End Class

    ''' <summary>
    ''' These client settings are only stored in this stub and nothing reads them. In Telerik they
    ''' configure the grid's browser-side behaviour, such as row selection, hover styling and column
    ''' resizing.
    ''' </summary>
    Public Class GridClientSettings
        Public Property AllowColumnsReorder As Boolean
        Public Property EnableRowHoverStyle As Boolean
        Public ReadOnly Property Selecting As New GridSelecting()
        Public ReadOnly Property Resizing As New GridResizing()
    End Class

    Public Class AnimationSettings
        Public Property Type As AnimationType
        Public Property Duration As Integer
    End Class

    Public Class GridFilterMenu
        Public Property Skin As String
        Public Property EnableTheming As Boolean
        Public ReadOnly Property CollapseAnimation As New AnimationSettings()
    End Class

    ' A column whose cells are made from its ItemTemplate; its header shows HeaderText, with HeaderTooltip as
    ' its tooltip.
    Public Class GridTemplateColumn
        Inherits TemplateField

        Public Property UniqueName As String
        Public Property DataField As String
        Public Property DataType As Type
        Public Property HeaderTooltip As String
        Public Property Reorderable As Boolean

        Public Overrides Sub InitializeCell(cell As DataControlFieldCell, cellType As DataControlCellType, rowState As DataControlRowState, rowIndex As Integer)
            MyBase.InitializeCell(cell, cellType, rowState, rowIndex)
            If cellType = DataControlCellType.Header Then cell.ToolTip = HeaderTooltip
        End Sub
    End Class

    Public Class GridColumnCollection
        Private ReadOnly fields As DataControlFieldCollection

        Friend Sub New(fields As DataControlFieldCollection)
            Me.fields = fields
        End Sub

        Public Sub Add(column As GridTemplateColumn)
            fields.Add(column)
        End Sub
    End Class

    ' A data row: the templates reach it as their BindingContainer and read its DataItem.
    Public Class GridItem
        Inherits GridViewRow

        Public Sub New(rowIndex As Integer, dataItemIndex As Integer, rowType As DataControlRowType, rowState As DataControlRowState)
            MyBase.New(rowIndex, dataItemIndex, rowType, rowState)
        End Sub
    End Class

    ' The grid's table. Each change of page, page size or sort order asks the grid for its data again.
    Public Class GridTableView
        Inherits GridView

        Private ReadOnly grid As RadGrid

        Friend Sub New(grid As RadGrid)
            Me.grid = grid
            Columns = New GridColumnCollection(MyBase.Columns)
            EmptyDataText = "No records to display."
        End Sub

        Public Shadows ReadOnly Property Columns As GridColumnCollection
        Public Property ClientDataKeyNames As String()
        Public Property HierarchyLoadMode As GridChildLoadMode

        ' The sort expression of the column that the rows are sorted by, with " DESC" once it is reversed.
        Friend Property SortOrder As String
            Get
                Return CStr(ViewState("SortOrder"))
            End Get
            Set(value As String)
                ViewState("SortOrder") = value
            End Set
        End Property

        Protected Overrides Function CreateRow(rowIndex As Integer, dataSourceIndex As Integer, rowType As DataControlRowType, rowState As DataControlRowState) As GridViewRow
            Return New GridItem(rowIndex, dataSourceIndex, rowType, rowState)
        End Function

        Protected Overrides Sub OnSorting(e As GridViewSortEventArgs)
            ' In this stub a third click on the same header sorts ascending again, because "X
            ' DESC" differs from "X". Telerik's default natural sort clears the order on the third
            ' click instead.
            SortOrder = If(SortOrder = e.SortExpression, e.SortExpression & " DESC", e.SortExpression)
            grid.Rebind()
        End Sub

        Protected Overrides Sub OnPageIndexChanging(e As GridViewPageEventArgs)
            PageIndex = e.NewPageIndex
            grid.Rebind()
        End Sub

        ' The Advanced pager: the page links, then a box to go to page N and a box to change the page size.
        Protected Overrides Sub InitializePager(row As GridViewRow, columnSpan As Integer, pagedDataSource As PagedDataSource)
            MyBase.InitializePager(row, columnSpan, pagedDataSource)
            Dim pageBox As New TextBox() With {.ID = "PageBox", .Columns = 3, .Text = CStr(pagedDataSource.CurrentPageIndex + 1)}
            Dim pageButton As New Button() With {.ID = "GoToPage", .Text = "Go"}
            Dim sizeBox As New TextBox() With {.ID = "PageSizeBox", .Columns = 3, .Text = CStr(PageSize)}
            Dim sizeButton As New Button() With {.ID = "ChangePageSize", .Text = "Change"}
            AddHandler pageButton.Click, Sub() GoToPage(pageBox.Text, pagedDataSource.PageCount)
            AddHandler sizeButton.Click, Sub() ChangePageSize(sizeBox.Text)
            Dim cell As TableCell = row.Cells(0)
            cell.Controls.Add(New LiteralControl(" Page "))
            cell.Controls.Add(pageBox)
            cell.Controls.Add(New LiteralControl(" of " & pagedDataSource.PageCount & " "))
            cell.Controls.Add(pageButton)
            cell.Controls.Add(New LiteralControl(" Page size "))
            cell.Controls.Add(sizeBox)
            cell.Controls.Add(sizeButton)
        End Sub

        Private Sub GoToPage(text As String, pageCount As Integer)
            Dim number As Integer
            If Integer.TryParse(text, number) Then
                PageIndex = Math.Max(Math.Min(number, pageCount), 1) - 1
                grid.Rebind()
            End If
        End Sub

        Private Sub ChangePageSize(text As String)
            Dim size As Integer
            If Integer.TryParse(text, size) AndAlso size > 0 Then
                PageSize = size
                PageIndex = 0
                grid.Rebind()
            End If
        End Sub
    End Class

    ' A naming container around its MasterTableView. It raises NeedDataSource whenever it needs data: on the
    ' first load, and on each change of page, page size or sort order.
    Public Class RadGrid
        Inherits WebControl
        Implements INamingContainer

        Public Event NeedDataSource(sender As Object, e As GridNeedDataSourceEventArgs)

        Public Sub New()
            MasterTableView = New GridTableView(Me)
            Controls.Add(MasterTableView)
        End Sub

        Public ReadOnly Property MasterTableView As GridTableView
        Public ReadOnly Property PagerStyle As New GridPagerStyle()
        Public ReadOnly Property GroupingSettings As New GridGroupingSettings()
        Public ReadOnly Property ClientSettings As New GridClientSettings()
        Public ReadOnly Property FilterMenu As New GridFilterMenu()
        Public Property DataSource As Object
        Public Property Skin As String
        Public Property ShowStatusBar As Boolean
        Public Property EnableLinqExpressions As Boolean

        Public Property AllowPaging As Boolean
            Get
                Return MasterTableView.AllowPaging
            End Get
            Set(value As Boolean)
                MasterTableView.AllowPaging = value
            End Set
        End Property

        Public Property AllowSorting As Boolean
            Get
                Return MasterTableView.AllowSorting
            End Get
            Set(value As Boolean)
                MasterTableView.AllowSorting = value
            End Set
        End Property

        Public Property AutoGenerateColumns As Boolean
            Get
                Return MasterTableView.AutoGenerateColumns
            End Get
            Set(value As Boolean)
                MasterTableView.AutoGenerateColumns = value
            End Set
        End Property

        Public Property PageSize As Integer
            Get
                Return MasterTableView.PageSize
            End Get
            Set(value As Integer)
                MasterTableView.PageSize = value
            End Set
        End Property

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            If Not Page.IsPostBack Then Rebind()
        End Sub

        Friend Sub Rebind()
            RaiseEvent NeedDataSource(Me, New GridNeedDataSourceEventArgs())
            Dim table As DataTable = TryCast(DataSource, DataTable)
            MasterTableView.DataSource = If(table Is Nothing, DataSource, New DataView(table) With {.Sort = MasterTableView.SortOrder})
            MasterTableView.DataBind()
        End Sub
    End Class

End Namespace
