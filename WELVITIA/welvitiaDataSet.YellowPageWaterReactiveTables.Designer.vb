Option Strict Off
Option Explicit On

Partial Public Class welvitiaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vw03_yellow_pageDataTable
        Inherits Global.System.Data.TypedTableBase(Of vw03_yellow_pageRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tihColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntih
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property waterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwater
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property chemwarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchemwar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sort_order_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsort_order_num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dangerous_good_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndangerous_good_id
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As vw03_yellow_pageRow
            Get
                Return CType(Me.Rows(index),vw03_yellow_pageRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addvw03_yellow_pageRow(ByVal row As vw03_yellow_pageRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addvw03_yellow_pageRow(ByVal un_number As Decimal, ByVal guide_number_cd As String, ByVal polymerization_ind As Decimal, ByVal dangerous_good_name_txt As String, ByVal language_cd As String, ByVal tih As String, ByVal water As String, ByVal chemwar As String, ByVal sort_order_num As Decimal, ByVal dangerous_good_id As Decimal) As vw03_yellow_pageRow
            Dim rowvw03_yellow_pageRow As vw03_yellow_pageRow = CType(Me.NewRow,vw03_yellow_pageRow)
            Dim columnValuesArray() As Object = New Object() {un_number, guide_number_cd, polymerization_ind, dangerous_good_name_txt, language_cd, tih, water, chemwar, sort_order_num, dangerous_good_id}
            rowvw03_yellow_pageRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvw03_yellow_pageRow)
            Return rowvw03_yellow_pageRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vw03_yellow_pageDataTable = CType(MyBase.Clone,vw03_yellow_pageDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vw03_yellow_pageDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnun_number = MyBase.Columns("un_number")
            Me.columnguide_number_cd = MyBase.Columns("guide_number_cd")
            Me.columnpolymerization_ind = MyBase.Columns("polymerization_ind")
            Me.columndangerous_good_name_txt = MyBase.Columns("dangerous_good_name_txt")
            Me.columnlanguage_cd = MyBase.Columns("language_cd")
            Me.columntih = MyBase.Columns("tih")
            Me.columnwater = MyBase.Columns("water")
            Me.columnchemwar = MyBase.Columns("chemwar")
            Me.columnsort_order_num = MyBase.Columns("sort_order_num")
            Me.columndangerous_good_id = MyBase.Columns("dangerous_good_id")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnun_number = New Global.System.Data.DataColumn("un_number", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnun_number)
            Me.columnguide_number_cd = New Global.System.Data.DataColumn("guide_number_cd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnguide_number_cd)
            Me.columnpolymerization_ind = New Global.System.Data.DataColumn("polymerization_ind", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpolymerization_ind)
            Me.columndangerous_good_name_txt = New Global.System.Data.DataColumn("dangerous_good_name_txt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndangerous_good_name_txt)
            Me.columnlanguage_cd = New Global.System.Data.DataColumn("language_cd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlanguage_cd)
            Me.columntih = New Global.System.Data.DataColumn("tih", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntih)
            Me.columnwater = New Global.System.Data.DataColumn("water", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwater)
            Me.columnchemwar = New Global.System.Data.DataColumn("chemwar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchemwar)
            Me.columnsort_order_num = New Global.System.Data.DataColumn("sort_order_num", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsort_order_num)
            Me.columndangerous_good_id = New Global.System.Data.DataColumn("dangerous_good_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndangerous_good_id)
            Me.columnun_number.AllowDBNull = false
            Me.columnguide_number_cd.MaxLength = 5
            Me.columndangerous_good_name_txt.MaxLength = 255
            Me.columnlanguage_cd.AllowDBNull = false
            Me.columnlanguage_cd.MaxLength = 5
            Me.columntih.MaxLength = 5
            Me.columnwater.MaxLength = 5
            Me.columnchemwar.MaxLength = 5
            Me.columnsort_order_num.AllowDBNull = false
            Me.columndangerous_good_id.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newvw03_yellow_pageRow() As vw03_yellow_pageRow
            Return CType(Me.NewRow,vw03_yellow_pageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw03_yellow_pageRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw03_yellow_pageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.vw03_yellow_pageRowChangedEvent) Is Nothing) Then
                RaiseEvent vw03_yellow_pageRowChanged(Me, New vw03_yellow_pageRowChangeEvent(CType(e.Row,vw03_yellow_pageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.vw03_yellow_pageRowChangingEvent) Is Nothing) Then
                RaiseEvent vw03_yellow_pageRowChanging(Me, New vw03_yellow_pageRowChangeEvent(CType(e.Row,vw03_yellow_pageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.vw03_yellow_pageRowDeletedEvent) Is Nothing) Then
                RaiseEvent vw03_yellow_pageRowDeleted(Me, New vw03_yellow_pageRowChangeEvent(CType(e.Row,vw03_yellow_pageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.vw03_yellow_pageRowDeletingEvent) Is Nothing) Then
                RaiseEvent vw03_yellow_pageRowDeleting(Me, New vw03_yellow_pageRowChangeEvent(CType(e.Row,vw03_yellow_pageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removevw03_yellow_pageRow(ByVal row As vw03_yellow_pageRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As welvitiaDataSet = New welvitiaDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "vw03_yellow_pageDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class vw05_water_reactive_materialsDataTable
        Inherits Global.System.Data.TypedTableBase(Of vw05_water_reactive_materialsRow)
        
        Private columnTIH_GUIDE_CD As Global.System.Data.DataColumn
        
        Private columnUN_NUMBER As Global.System.Data.DataColumn
        
        Private columnGUIDE_NUMBER_CD As Global.System.Data.DataColumn
        
        Private columnDANGEROUS_GOOD_NAME_TXT As Global.System.Data.DataColumn
        
        Private columnSORT_ORDER_NUM As Global.System.Data.DataColumn
        
        Private columnLANGUAGE_CD As Global.System.Data.DataColumn
        
        Private columnCHEMICAL_SYMBOL As Global.System.Data.DataColumn
        
        Private columnPRIORITY_ORDER_NUM As Global.System.Data.DataColumn
        
        Private columnTIH_GAS_PRODUCED As Global.System.Data.DataColumn
        
        Private columnDANGEROUS_GOOD_ID As Global.System.Data.DataColumn
        
        Private columnPOLYMERIZATION_IND As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "vw05_water_reactive_materials"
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
        Public ReadOnly Property TIH_GUIDE_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIH_GUIDE_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UN_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUN_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GUIDE_NUMBER_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGUIDE_NUMBER_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DANGEROUS_GOOD_NAME_TXTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDANGEROUS_GOOD_NAME_TXT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SORT_ORDER_NUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSORT_ORDER_NUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LANGUAGE_CDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLANGUAGE_CD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CHEMICAL_SYMBOLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHEMICAL_SYMBOL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PRIORITY_ORDER_NUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRIORITY_ORDER_NUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TIH_GAS_PRODUCEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIH_GAS_PRODUCED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DANGEROUS_GOOD_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDANGEROUS_GOOD_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property POLYMERIZATION_INDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOLYMERIZATION_IND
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As vw05_water_reactive_materialsRow
            Get
                Return CType(Me.Rows(index),vw05_water_reactive_materialsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw05_water_reactive_materialsRowChanging As vw05_water_reactive_materialsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw05_water_reactive_materialsRowChanged As vw05_water_reactive_materialsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw05_water_reactive_materialsRowDeleting As vw05_water_reactive_materialsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw05_water_reactive_materialsRowDeleted As vw05_water_reactive_materialsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addvw05_water_reactive_materialsRow(ByVal row As vw05_water_reactive_materialsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addvw05_water_reactive_materialsRow(ByVal TIH_GUIDE_CD As String, ByVal UN_NUMBER As Decimal, ByVal GUIDE_NUMBER_CD As String, ByVal DANGEROUS_GOOD_NAME_TXT As String, ByVal SORT_ORDER_NUM As Decimal, ByVal LANGUAGE_CD As String, ByVal CHEMICAL_SYMBOL As String, ByVal PRIORITY_ORDER_NUM As Decimal, ByVal TIH_GAS_PRODUCED As Decimal, ByVal DANGEROUS_GOOD_ID As Decimal, ByVal POLYMERIZATION_IND As Decimal) As vw05_water_reactive_materialsRow
            Dim rowvw05_water_reactive_materialsRow As vw05_water_reactive_materialsRow = CType(Me.NewRow,vw05_water_reactive_materialsRow)
            Dim columnValuesArray() As Object = New Object() {TIH_GUIDE_CD, UN_NUMBER, GUIDE_NUMBER_CD, DANGEROUS_GOOD_NAME_TXT, SORT_ORDER_NUM, LANGUAGE_CD, CHEMICAL_SYMBOL, PRIORITY_ORDER_NUM, TIH_GAS_PRODUCED, DANGEROUS_GOOD_ID, POLYMERIZATION_IND}
            rowvw05_water_reactive_materialsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvw05_water_reactive_materialsRow)
            Return rowvw05_water_reactive_materialsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vw05_water_reactive_materialsDataTable = CType(MyBase.Clone,vw05_water_reactive_materialsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vw05_water_reactive_materialsDataTable()
        End Function
        
    End Class
    
End Class
