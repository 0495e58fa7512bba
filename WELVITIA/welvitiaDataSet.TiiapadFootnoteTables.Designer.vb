Option Strict Off
Option Explicit On

Partial Public Class welvitiaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vw06_tiiapadDataTable
        Inherits Global.System.Data.TypedTableBase(Of vw06_tiiapadRow)
        
        Private columndangerous_good_id As Global.System.Data.DataColumn
        
        Private columnlanguage_cd As Global.System.Data.DataColumn
        
        Private columndangerous_good_name_txt As Global.System.Data.DataColumn
        
        Private columnun_number As Global.System.Data.DataColumn
        
        Private columncircumstance_type_cd As Global.System.Data.DataColumn
        
        Private columncircumstance_type_txt As Global.System.Data.DataColumn
        
        Private columnguide_number_cd As Global.System.Data.DataColumn
        
        Private columnpolymerization_ind As Global.System.Data.DataColumn
        
        Private columnsimetric As Global.System.Data.DataColumn
        
        Private columnspdmetric As Global.System.Data.DataColumn
        
        Private columnspnmetric As Global.System.Data.DataColumn
        
        Private columnlimetric As Global.System.Data.DataColumn
        
        Private columnlpdmetric As Global.System.Data.DataColumn
        
        Private columnlpnmetric As Global.System.Data.DataColumn
        
        Private columnsiimperial As Global.System.Data.DataColumn
        
        Private columnspdimperial As Global.System.Data.DataColumn
        
        Private columnspnimperial As Global.System.Data.DataColumn
        
        Private columnliimperial As Global.System.Data.DataColumn
        
        Private columnlpdimperial As Global.System.Data.DataColumn
        
        Private columnlpnimperial As Global.System.Data.DataColumn
        
        Private columnsimetricunit As Global.System.Data.DataColumn
        
        Private columnspdmetricunit As Global.System.Data.DataColumn
        
        Private columnspnmetricunit As Global.System.Data.DataColumn
        
        Private columnlimetricunit As Global.System.Data.DataColumn
        
        Private columnlpdmetricunit As Global.System.Data.DataColumn
        
        Private columnlpnmetricunit As Global.System.Data.DataColumn
        
        Private columnsiimperialunit As Global.System.Data.DataColumn
        
        Private columnspdimperialunit As Global.System.Data.DataColumn
        
        Private columnspnimperialunit As Global.System.Data.DataColumn
        
        Private columnliimperialunit As Global.System.Data.DataColumn
        
        Private columnlpdimperialunit As Global.System.Data.DataColumn
        
        Private columnlpnimperialunit As Global.System.Data.DataColumn
        
        Private columnsort_order_num As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addvw06_tiiapadRow(ByVal dangerous_good_id As Decimal, ByVal language_cd As String, ByVal dangerous_good_name_txt As String, ByVal un_number As Decimal, ByVal circumstance_type_cd As String, ByVal circumstance_type_txt As String, ByVal guide_number_cd As String, ByVal polymerization_ind As Decimal, ByVal simetric As String, ByVal spdmetric As String, ByVal spnmetric As String, ByVal limetric As String, ByVal lpdmetric As String, ByVal lpnmetric As String, ByVal siimperial As String, ByVal spdimperial As String, ByVal spnimperial As String, ByVal liimperial As String, ByVal lpdimperial As String, ByVal lpnimperial As String, ByVal simetricunit As String, ByVal spdmetricunit As String, ByVal spnmetricunit As String, ByVal limetricunit As String, ByVal lpdmetricunit As String, ByVal lpnmetricunit As String, ByVal siimperialunit As String, ByVal spdimperialunit As String, ByVal spnimperialunit As String, ByVal liimperialunit As String, ByVal lpdimperialunit As String, ByVal lpnimperialunit As String, ByVal sort_order_num As Decimal) As vw06_tiiapadRow
            Dim rowvw06_tiiapadRow As vw06_tiiapadRow = CType(Me.NewRow,vw06_tiiapadRow)
            Dim columnValuesArray() As Object = New Object() {dangerous_good_id, language_cd, dangerous_good_name_txt, un_number, circumstance_type_cd, circumstance_type_txt, guide_number_cd, polymerization_ind, simetric, spdmetric, spnmetric, limetric, lpdmetric, lpnmetric, siimperial, spdimperial, spnimperial, liimperial, lpdimperial, lpnimperial, simetricunit, spdmetricunit, spnmetricunit, limetricunit, lpdmetricunit, lpnmetricunit, siimperialunit, spdimperialunit, spnimperialunit, liimperialunit, lpdimperialunit, lpnimperialunit, sort_order_num}
            rowvw06_tiiapadRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvw06_tiiapadRow)
            Return rowvw06_tiiapadRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vw06_tiiapadDataTable = CType(MyBase.Clone,vw06_tiiapadDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vw06_tiiapadDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columndangerous_good_id = MyBase.Columns("dangerous_good_id")
            Me.columnlanguage_cd = MyBase.Columns("language_cd")
            Me.columndangerous_good_name_txt = MyBase.Columns("dangerous_good_name_txt")
            Me.columnun_number = MyBase.Columns("un_number")
            Me.columncircumstance_type_cd = MyBase.Columns("circumstance_type_cd")
            Me.columncircumstance_type_txt = MyBase.Columns("circumstance_type_txt")
            Me.columnguide_number_cd = MyBase.Columns("guide_number_cd")
            Me.columnpolymerization_ind = MyBase.Columns("polymerization_ind")
            Me.columnsimetric = MyBase.Columns("simetric")
            Me.columnspdmetric = MyBase.Columns("spdmetric")
            Me.columnspnmetric = MyBase.Columns("spnmetric")
            Me.columnlimetric = MyBase.Columns("limetric")
            Me.columnlpdmetric = MyBase.Columns("lpdmetric")
            Me.columnlpnmetric = MyBase.Columns("lpnmetric")
            Me.columnsiimperial = MyBase.Columns("siimperial")
            Me.columnspdimperial = MyBase.Columns("spdimperial")
            Me.columnspnimperial = MyBase.Columns("spnimperial")
            Me.columnliimperial = MyBase.Columns("liimperial")
            Me.columnlpdimperial = MyBase.Columns("lpdimperial")
            Me.columnlpnimperial = MyBase.Columns("lpnimperial")
            Me.columnsimetricunit = MyBase.Columns("simetricunit")
            Me.columnspdmetricunit = MyBase.Columns("spdmetricunit")
            Me.columnspnmetricunit = MyBase.Columns("spnmetricunit")
            Me.columnlimetricunit = MyBase.Columns("limetricunit")
            Me.columnlpdmetricunit = MyBase.Columns("lpdmetricunit")
            Me.columnlpnmetricunit = MyBase.Columns("lpnmetricunit")
            Me.columnsiimperialunit = MyBase.Columns("siimperialunit")
            Me.columnspdimperialunit = MyBase.Columns("spdimperialunit")
            Me.columnspnimperialunit = MyBase.Columns("spnimperialunit")
            Me.columnliimperialunit = MyBase.Columns("liimperialunit")
            Me.columnlpdimperialunit = MyBase.Columns("lpdimperialunit")
            Me.columnlpnimperialunit = MyBase.Columns("lpnimperialunit")
            Me.columnsort_order_num = MyBase.Columns("sort_order_num")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columndangerous_good_id = New Global.System.Data.DataColumn("dangerous_good_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndangerous_good_id)
            Me.columnlanguage_cd = New Global.System.Data.DataColumn("language_cd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlanguage_cd)
            Me.columndangerous_good_name_txt = New Global.System.Data.DataColumn("dangerous_good_name_txt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndangerous_good_name_txt)
            Me.columnun_number = New Global.System.Data.DataColumn("un_number", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnun_number)
            Me.columncircumstance_type_cd = New Global.System.Data.DataColumn("circumstance_type_cd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncircumstance_type_cd)
            Me.columncircumstance_type_txt = New Global.System.Data.DataColumn("circumstance_type_txt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncircumstance_type_txt)
            Me.columnguide_number_cd = New Global.System.Data.DataColumn("guide_number_cd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnguide_number_cd)
            Me.columnpolymerization_ind = New Global.System.Data.DataColumn("polymerization_ind", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpolymerization_ind)
            Me.columnsimetric = New Global.System.Data.DataColumn("simetric", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsimetric)
            Me.columnspdmetric = New Global.System.Data.DataColumn("spdmetric", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspdmetric)
            Me.columnspnmetric = New Global.System.Data.DataColumn("spnmetric", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspnmetric)
            Me.columnlimetric = New Global.System.Data.DataColumn("limetric", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlimetric)
            Me.columnlpdmetric = New Global.System.Data.DataColumn("lpdmetric", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlpdmetric)
            Me.columnlpnmetric = New Global.System.Data.DataColumn("lpnmetric", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlpnmetric)
            Me.columnsiimperial = New Global.System.Data.DataColumn("siimperial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsiimperial)
            Me.columnspdimperial = New Global.System.Data.DataColumn("spdimperial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspdimperial)
            Me.columnspnimperial = New Global.System.Data.DataColumn("spnimperial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspnimperial)
            Me.columnliimperial = New Global.System.Data.DataColumn("liimperial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnliimperial)
            Me.columnlpdimperial = New Global.System.Data.DataColumn("lpdimperial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlpdimperial)
            Me.columnlpnimperial = New Global.System.Data.DataColumn("lpnimperial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlpnimperial)
            Me.columnsimetricunit = New Global.System.Data.DataColumn("simetricunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsimetricunit)
            Me.columnspdmetricunit = New Global.System.Data.DataColumn("spdmetricunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspdmetricunit)
            Me.columnspnmetricunit = New Global.System.Data.DataColumn("spnmetricunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspnmetricunit)
            Me.columnlimetricunit = New Global.System.Data.DataColumn("limetricunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlimetricunit)
            Me.columnlpdmetricunit = New Global.System.Data.DataColumn("lpdmetricunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlpdmetricunit)
            Me.columnlpnmetricunit = New Global.System.Data.DataColumn("lpnmetricunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlpnmetricunit)
            Me.columnsiimperialunit = New Global.System.Data.DataColumn("siimperialunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsiimperialunit)
            Me.columnspdimperialunit = New Global.System.Data.DataColumn("spdimperialunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspdimperialunit)
            Me.columnspnimperialunit = New Global.System.Data.DataColumn("spnimperialunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspnimperialunit)
            Me.columnliimperialunit = New Global.System.Data.DataColumn("liimperialunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnliimperialunit)
            Me.columnlpdimperialunit = New Global.System.Data.DataColumn("lpdimperialunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlpdimperialunit)
            Me.columnlpnimperialunit = New Global.System.Data.DataColumn("lpnimperialunit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlpnimperialunit)
            Me.columnsort_order_num = New Global.System.Data.DataColumn("sort_order_num", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsort_order_num)
            Me.columndangerous_good_id.AllowDBNull = false
            Me.columnlanguage_cd.AllowDBNull = false
            Me.columnlanguage_cd.MaxLength = 5
            Me.columndangerous_good_name_txt.MaxLength = 255
            Me.columnun_number.AllowDBNull = false
            Me.columncircumstance_type_cd.AllowDBNull = false
            Me.columncircumstance_type_cd.MaxLength = 5
            Me.columncircumstance_type_txt.AllowDBNull = false
            Me.columncircumstance_type_txt.MaxLength = 50
            Me.columnguide_number_cd.MaxLength = 5
            Me.columnpolymerization_ind.AllowDBNull = false
            Me.columnsimetric.MaxLength = 10
            Me.columnspdmetric.MaxLength = 10
            Me.columnspnmetric.MaxLength = 10
            Me.columnlimetric.MaxLength = 10
            Me.columnlpdmetric.MaxLength = 10
            Me.columnlpnmetric.MaxLength = 10
            Me.columnsiimperial.MaxLength = 10
            Me.columnspdimperial.MaxLength = 10
            Me.columnspnimperial.MaxLength = 10
            Me.columnliimperial.MaxLength = 10
            Me.columnlpdimperial.MaxLength = 10
            Me.columnlpnimperial.MaxLength = 10
            Me.columnsimetricunit.MaxLength = 50
            Me.columnspdmetricunit.MaxLength = 50
            Me.columnspnmetricunit.MaxLength = 50
            Me.columnlimetricunit.MaxLength = 50
            Me.columnlpdmetricunit.MaxLength = 50
            Me.columnlpnmetricunit.MaxLength = 50
            Me.columnsiimperialunit.MaxLength = 50
            Me.columnspdimperialunit.MaxLength = 50
            Me.columnspnimperialunit.MaxLength = 50
            Me.columnliimperialunit.MaxLength = 50
            Me.columnlpdimperialunit.MaxLength = 50
            Me.columnlpnimperialunit.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newvw06_tiiapadRow() As vw06_tiiapadRow
            Return CType(Me.NewRow,vw06_tiiapadRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vw06_tiiapadRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vw06_tiiapadRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.vw06_tiiapadRowChangedEvent) Is Nothing) Then
                RaiseEvent vw06_tiiapadRowChanged(Me, New vw06_tiiapadRowChangeEvent(CType(e.Row,vw06_tiiapadRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.vw06_tiiapadRowChangingEvent) Is Nothing) Then
                RaiseEvent vw06_tiiapadRowChanging(Me, New vw06_tiiapadRowChangeEvent(CType(e.Row,vw06_tiiapadRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.vw06_tiiapadRowDeletedEvent) Is Nothing) Then
                RaiseEvent vw06_tiiapadRowDeleted(Me, New vw06_tiiapadRowChangeEvent(CType(e.Row,vw06_tiiapadRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.vw06_tiiapadRowDeletingEvent) Is Nothing) Then
                RaiseEvent vw06_tiiapadRowDeleting(Me, New vw06_tiiapadRowChangeEvent(CType(e.Row,vw06_tiiapadRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removevw06_tiiapadRow(ByVal row As vw06_tiiapadRow)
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
            attribute2.FixedValue = "vw06_tiiapadDataTable"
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
    Partial Public Class vw07_footnoteDataTable
        Inherits Global.System.Data.TypedTableBase(Of vw07_footnoteRow)
        
        Private columnfootnote_cd As Global.System.Data.DataColumn
        
        Private columnguide_number_cd As Global.System.Data.DataColumn
        
        Private columnlanguage_cd As Global.System.Data.DataColumn
        
        Private columnfootnote_txt As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "vw07_footnote"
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
        Public ReadOnly Property footnote_cdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfootnote_cd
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
        Public ReadOnly Property language_cdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlanguage_cd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property footnote_txtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfootnote_txt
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As vw07_footnoteRow
            Get
                Return CType(Me.Rows(index),vw07_footnoteRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw07_footnoteRowChanging As vw07_footnoteRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw07_footnoteRowChanged As vw07_footnoteRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw07_footnoteRowDeleting As vw07_footnoteRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event vw07_footnoteRowDeleted As vw07_footnoteRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addvw07_footnoteRow(ByVal row As vw07_footnoteRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addvw07_footnoteRow(ByVal footnote_cd As String, ByVal guide_number_cd As String, ByVal language_cd As String, ByVal footnote_txt As String) As vw07_footnoteRow
            Dim rowvw07_footnoteRow As vw07_footnoteRow = CType(Me.NewRow,vw07_footnoteRow)
            Dim columnValuesArray() As Object = New Object() {footnote_cd, guide_number_cd, language_cd, footnote_txt}
            rowvw07_footnoteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvw07_footnoteRow)
            Return rowvw07_footnoteRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vw07_footnoteDataTable = CType(MyBase.Clone,vw07_footnoteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vw07_footnoteDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnfootnote_cd = MyBase.Columns("footnote_cd")
            Me.columnguide_number_cd = MyBase.Columns("guide_number_cd")
            Me.columnlanguage_cd = MyBase.Columns("language_cd")
            Me.columnfootnote_txt = MyBase.Columns("footnote_txt")
        End Sub
        
    End Class
    
End Class
