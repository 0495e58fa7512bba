Option Strict Off
Option Explicit On

Partial Public Class welvitiaDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Public Class imagesDataTable
        Inherits Global.System.Data.TypedTableBase(Of imagesRow)
        
        Private columnimage_id As Global.System.Data.DataColumn
        
        Private columnimage_file_name As Global.System.Data.DataColumn
        
        Private columnimage_size_large_x As Global.System.Data.DataColumn
        
        Private columnimage_size_large_y As Global.System.Data.DataColumn
        
        Private columnimage_size_small_x As Global.System.Data.DataColumn
        
        Private columnimage_size_small_y As Global.System.Data.DataColumn
        
        Private columnimage_display_panel As Global.System.Data.DataColumn
        
        Private columnimage_panel_x As Global.System.Data.DataColumn
        
        Private columnimage_panel_y As Global.System.Data.DataColumn
        
        Private columnguide_number_cd As Global.System.Data.DataColumn
        
        Private columnlanguage_specific As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "images"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property image_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimage_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property image_file_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimage_file_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property image_size_large_xColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimage_size_large_x
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property image_size_large_yColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimage_size_large_y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property image_size_small_xColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimage_size_small_x
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property image_size_small_yColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimage_size_small_y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property image_display_panelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimage_display_panel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property image_panel_xColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimage_panel_x
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property image_panel_yColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimage_panel_y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property guide_number_cdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnguide_number_cd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property language_specificColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlanguage_specific
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As imagesRow
            Get
                Return CType(Me.Rows(index),imagesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event imagesRowChanging As imagesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event imagesRowChanged As imagesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event imagesRowDeleting As imagesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event imagesRowDeleted As imagesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As imagesDataTable = CType(MyBase.Clone,imagesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New imagesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnimage_id = MyBase.Columns("image_id")
            Me.columnimage_file_name = MyBase.Columns("image_file_name")
            Me.columnimage_size_large_x = MyBase.Columns("image_size_large_x")
            Me.columnimage_size_large_y = MyBase.Columns("image_size_large_y")
            Me.columnimage_size_small_x = MyBase.Columns("image_size_small_x")
            Me.columnimage_size_small_y = MyBase.Columns("image_size_small_y")
            Me.columnimage_display_panel = MyBase.Columns("image_display_panel")
            Me.columnimage_panel_x = MyBase.Columns("image_panel_x")
            Me.columnimage_panel_y = MyBase.Columns("image_panel_y")
            Me.columnguide_number_cd = MyBase.Columns("guide_number_cd")
            Me.columnlanguage_specific = MyBase.Columns("language_specific")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnimage_id = New Global.System.Data.DataColumn("image_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage_id)
            Me.columnimage_file_name = New Global.System.Data.DataColumn("image_file_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage_file_name)
            Me.columnimage_size_large_x = New Global.System.Data.DataColumn("image_size_large_x", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage_size_large_x)
            Me.columnimage_size_large_y = New Global.System.Data.DataColumn("image_size_large_y", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage_size_large_y)
            Me.columnimage_size_small_x = New Global.System.Data.DataColumn("image_size_small_x", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage_size_small_x)
            Me.columnimage_size_small_y = New Global.System.Data.DataColumn("image_size_small_y", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage_size_small_y)
            Me.columnimage_display_panel = New Global.System.Data.DataColumn("image_display_panel", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage_display_panel)
            Me.columnimage_panel_x = New Global.System.Data.DataColumn("image_panel_x", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage_panel_x)
            Me.columnimage_panel_y = New Global.System.Data.DataColumn("image_panel_y", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage_panel_y)
            Me.columnguide_number_cd = New Global.System.Data.DataColumn("guide_number_cd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnguide_number_cd)
            Me.columnlanguage_specific = New Global.System.Data.DataColumn("language_specific", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlanguage_specific)
            Me.columnimage_file_name.AllowDBNull = false
            Me.columnimage_file_name.MaxLength = 255
            Me.columnguide_number_cd.MaxLength = 5
            Me.columnlanguage_specific.MaxLength = 5
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New imagesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(imagesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.imagesRowChangedEvent) Is Nothing) Then
                RaiseEvent imagesRowChanged(Me, New imagesRowChangeEvent(CType(e.Row,imagesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.imagesRowChangingEvent) Is Nothing) Then
                RaiseEvent imagesRowChanging(Me, New imagesRowChangeEvent(CType(e.Row,imagesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.imagesRowDeletedEvent) Is Nothing) Then
                RaiseEvent imagesRowDeleted(Me, New imagesRowChangeEvent(CType(e.Row,imagesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.imagesRowDeletingEvent) Is Nothing) Then
                RaiseEvent imagesRowDeleting(Me, New imagesRowChangeEvent(CType(e.Row,imagesRow), e.Action))
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class vw01_orange_pageDataTable
        Inherits Global.System.Data.TypedTableBase(Of vw01_orange_pageRow)
        
        Private columnguide_number_cd As Global.System.Data.DataColumn
        
        Private columnguide_page_name_txt As Global.System.Data.DataColumn
        
        Private columncategory_txt As Global.System.Data.DataColumn
        
        Private columnsub_category_txt As Global.System.Data.DataColumn
        
        Private columndetail_group_txt As Global.System.Data.DataColumn
        
        Private columndetail_txt As Global.System.Data.DataColumn
        
        Private columnbullet_ind As Global.System.Data.DataColumn
        
        Private columnfootnote_cd As Global.System.Data.DataColumn
        
        Private columnbold_ind As Global.System.Data.DataColumn
        
        Private columnlanguage_cd As Global.System.Data.DataColumn
        
        Private columnrownum As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "vw01_orange_page"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property guide_number_cdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnguide_number_cd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property guide_page_name_txtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnguide_page_name_txt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property category_txtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncategory_txt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sub_category_txtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsub_category_txt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property detail_group_txtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndetail_group_txt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property detail_txtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndetail_txt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bullet_indColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbullet_ind
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property footnote_cdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfootnote_cd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bold_indColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbold_ind
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property language_cdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlanguage_cd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rownumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrownum
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw01_orange_pageRowChanging As vw01_orange_pageRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw01_orange_pageRowChanged As vw01_orange_pageRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw01_orange_pageRowDeleting As vw01_orange_pageRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw01_orange_pageRowDeleted As vw01_orange_pageRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vw01_orange_pageDataTable = CType(MyBase.Clone,vw01_orange_pageDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vw01_orange_pageDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnguide_number_cd = MyBase.Columns("guide_number_cd")
            Me.columnguide_page_name_txt = MyBase.Columns("guide_page_name_txt")
            Me.columncategory_txt = MyBase.Columns("category_txt")
            Me.columnsub_category_txt = MyBase.Columns("sub_category_txt")
            Me.columndetail_group_txt = MyBase.Columns("detail_group_txt")
            Me.columndetail_txt = MyBase.Columns("detail_txt")
            Me.columnbullet_ind = MyBase.Columns("bullet_ind")
            Me.columnfootnote_cd = MyBase.Columns("footnote_cd")
            Me.columnbold_ind = MyBase.Columns("bold_ind")
            Me.columnlanguage_cd = MyBase.Columns("language_cd")
            Me.columnrownum = MyBase.Columns("rownum")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnguide_number_cd = New Global.System.Data.DataColumn("guide_number_cd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnguide_number_cd)
            Me.columnguide_page_name_txt = New Global.System.Data.DataColumn("guide_page_name_txt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnguide_page_name_txt)
            Me.columncategory_txt = New Global.System.Data.DataColumn("category_txt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncategory_txt)
            Me.columnsub_category_txt = New Global.System.Data.DataColumn("sub_category_txt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsub_category_txt)
            Me.columndetail_group_txt = New Global.System.Data.DataColumn("detail_group_txt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndetail_group_txt)
            Me.columndetail_txt = New Global.System.Data.DataColumn("detail_txt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndetail_txt)
            Me.columnbullet_ind = New Global.System.Data.DataColumn("bullet_ind", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbullet_ind)
            Me.columnfootnote_cd = New Global.System.Data.DataColumn("footnote_cd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfootnote_cd)
            Me.columnbold_ind = New Global.System.Data.DataColumn("bold_ind", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbold_ind)
            Me.columnlanguage_cd = New Global.System.Data.DataColumn("language_cd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlanguage_cd)
            Me.columnrownum = New Global.System.Data.DataColumn("rownum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrownum)
            Me.columnguide_number_cd.MaxLength = 5
            Me.columnguide_page_name_txt.MaxLength = 255
            Me.columncategory_txt.AllowDBNull = false
            Me.columncategory_txt.MaxLength = 255
            Me.columnsub_category_txt.AllowDBNull = false
            Me.columnsub_category_txt.MaxLength = 255
            Me.columndetail_group_txt.AllowDBNull = false
            Me.columndetail_group_txt.MaxLength = 255
            Me.columndetail_txt.AllowDBNull = false
            Me.columndetail_txt.MaxLength = 4000
            Me.columnbullet_ind.AllowDBNull = false
            Me.columnfootnote_cd.MaxLength = 5
            Me.columnbold_ind.AllowDBNull = false
            Me.columnlanguage_cd.AllowDBNull = false
            Me.columnlanguage_cd.MaxLength = 5
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw01_orange_pageRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw01_orange_pageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.vw01_orange_pageRowChangedEvent) Is Nothing) Then
                RaiseEvent vw01_orange_pageRowChanged(Me, New vw01_orange_pageRowChangeEvent(CType(e.Row,vw01_orange_pageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.vw01_orange_pageRowChangingEvent) Is Nothing) Then
                RaiseEvent vw01_orange_pageRowChanging(Me, New vw01_orange_pageRowChangeEvent(CType(e.Row,vw01_orange_pageRow), e.Action))
            End If
        End Sub
        
    End Class
    
    Partial Public Class vw05_water_reactive_materialsDataTable
        Inherits Global.System.Data.TypedTableBase(Of vw05_water_reactive_materialsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTIH_GUIDE_CD = MyBase.Columns("TIH_GUIDE_CD")
            Me.columnUN_NUMBER = MyBase.Columns("UN_NUMBER")
            Me.columnGUIDE_NUMBER_CD = MyBase.Columns("GUIDE_NUMBER_CD")
            Me.columnDANGEROUS_GOOD_NAME_TXT = MyBase.Columns("DANGEROUS_GOOD_NAME_TXT")
            Me.columnSORT_ORDER_NUM = MyBase.Columns("SORT_ORDER_NUM")
            Me.columnLANGUAGE_CD = MyBase.Columns("LANGUAGE_CD")
            Me.columnCHEMICAL_SYMBOL = MyBase.Columns("CHEMICAL_SYMBOL")
            Me.columnPRIORITY_ORDER_NUM = MyBase.Columns("PRIORITY_ORDER_NUM")
            Me.columnTIH_GAS_PRODUCED = MyBase.Columns("TIH_GAS_PRODUCED")
            Me.columnDANGEROUS_GOOD_ID = MyBase.Columns("DANGEROUS_GOOD_ID")
            Me.columnPOLYMERIZATION_IND = MyBase.Columns("POLYMERIZATION_IND")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTIH_GUIDE_CD = New Global.System.Data.DataColumn("TIH_GUIDE_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIH_GUIDE_CD)
            Me.columnUN_NUMBER = New Global.System.Data.DataColumn("UN_NUMBER", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUN_NUMBER)
            Me.columnGUIDE_NUMBER_CD = New Global.System.Data.DataColumn("GUIDE_NUMBER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGUIDE_NUMBER_CD)
            Me.columnDANGEROUS_GOOD_NAME_TXT = New Global.System.Data.DataColumn("DANGEROUS_GOOD_NAME_TXT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDANGEROUS_GOOD_NAME_TXT)
            Me.columnSORT_ORDER_NUM = New Global.System.Data.DataColumn("SORT_ORDER_NUM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSORT_ORDER_NUM)
            Me.columnLANGUAGE_CD = New Global.System.Data.DataColumn("LANGUAGE_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLANGUAGE_CD)
            Me.columnCHEMICAL_SYMBOL = New Global.System.Data.DataColumn("CHEMICAL_SYMBOL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHEMICAL_SYMBOL)
            Me.columnPRIORITY_ORDER_NUM = New Global.System.Data.DataColumn("PRIORITY_ORDER_NUM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRIORITY_ORDER_NUM)
            Me.columnTIH_GAS_PRODUCED = New Global.System.Data.DataColumn("TIH_GAS_PRODUCED", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIH_GAS_PRODUCED)
            Me.columnDANGEROUS_GOOD_ID = New Global.System.Data.DataColumn("DANGEROUS_GOOD_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDANGEROUS_GOOD_ID)
            Me.columnPOLYMERIZATION_IND = New Global.System.Data.DataColumn("POLYMERIZATION_IND", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOLYMERIZATION_IND)
            Me.columnTIH_GUIDE_CD.MaxLength = 5
            Me.columnGUIDE_NUMBER_CD.MaxLength = 5
            Me.columnDANGEROUS_GOOD_NAME_TXT.MaxLength = 255
            Me.columnLANGUAGE_CD.MaxLength = 5
            Me.columnCHEMICAL_SYMBOL.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw05_water_reactive_materialsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw05_water_reactive_materialsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.vw05_water_reactive_materialsRowChangedEvent) Is Nothing) Then
                RaiseEvent vw05_water_reactive_materialsRowChanged(Me, New vw05_water_reactive_materialsRowChangeEvent(CType(e.Row,vw05_water_reactive_materialsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.vw05_water_reactive_materialsRowChangingEvent) Is Nothing) Then
                RaiseEvent vw05_water_reactive_materialsRowChanging(Me, New vw05_water_reactive_materialsRowChangeEvent(CType(e.Row,vw05_water_reactive_materialsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.vw05_water_reactive_materialsRowDeletedEvent) Is Nothing) Then
                RaiseEvent vw05_water_reactive_materialsRowDeleted(Me, New vw05_water_reactive_materialsRowChangeEvent(CType(e.Row,vw05_water_reactive_materialsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.vw05_water_reactive_materialsRowDeletingEvent) Is Nothing) Then
                RaiseEvent vw05_water_reactive_materialsRowDeleting(Me, New vw05_water_reactive_materialsRowChangeEvent(CType(e.Row,vw05_water_reactive_materialsRow), e.Action))
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class vw06_tiiapadDataTable
        Inherits Global.System.Data.TypedTableBase(Of vw06_tiiapadRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "vw06_tiiapad"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dangerous_good_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndangerous_good_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property language_cdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlanguage_cd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dangerous_good_name_txtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndangerous_good_name_txt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property un_numberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnun_number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property circumstance_type_cdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncircumstance_type_cd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property circumstance_type_txtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncircumstance_type_txt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property guide_number_cdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnguide_number_cd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property polymerization_indColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpolymerization_ind
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property simetricColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsimetric
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spdmetricColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspdmetric
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spnmetricColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspnmetric
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property limetricColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlimetric
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lpdmetricColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlpdmetric
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lpnmetricColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlpnmetric
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property siimperialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsiimperial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spdimperialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspdimperial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spnimperialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspnimperial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property liimperialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnliimperial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lpdimperialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlpdimperial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lpnimperialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlpnimperial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property simetricunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsimetricunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spdmetricunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspdmetricunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spnmetricunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspnmetricunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property limetricunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlimetricunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lpdmetricunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlpdmetricunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lpnmetricunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlpnmetricunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property siimperialunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsiimperialunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spdimperialunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspdimperialunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spnimperialunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspnimperialunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property liimperialunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnliimperialunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lpdimperialunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlpdimperialunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lpnimperialunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlpnimperialunit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sort_order_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsort_order_num
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw06_tiiapadRowChanging As vw06_tiiapadRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw06_tiiapadRowChanged As vw06_tiiapadRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw06_tiiapadRowDeleting As vw06_tiiapadRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw06_tiiapadRowDeleted As vw06_tiiapadRowChangeEventHandler
        
    End Class
    
End Class
