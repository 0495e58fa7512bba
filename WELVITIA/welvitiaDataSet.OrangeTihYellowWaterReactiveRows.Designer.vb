Option Strict Off
Option Explicit On

Partial Public Class welvitiaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vw01_orange_pageRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rownum() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw01_orange_page.rownumColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rownum' in table 'vw01_orange_page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw01_orange_page.rownumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isguide_number_cdNull() As Boolean
            Return Me.IsNull(Me.tablevw01_orange_page.guide_number_cdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setguide_number_cdNull()
            Me(Me.tablevw01_orange_page.guide_number_cdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isguide_page_name_txtNull() As Boolean
            Return Me.IsNull(Me.tablevw01_orange_page.guide_page_name_txtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setguide_page_name_txtNull()
            Me(Me.tablevw01_orange_page.guide_page_name_txtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfootnote_cdNull() As Boolean
            Return Me.IsNull(Me.tablevw01_orange_page.footnote_cdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfootnote_cdNull()
            Me(Me.tablevw01_orange_page.footnote_cdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrownumNull() As Boolean
            Return Me.IsNull(Me.tablevw01_orange_page.rownumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrownumNull()
            Me(Me.tablevw01_orange_page.rownumColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class vw02_tih_pageRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw02_tih_page As vw02_tih_pageDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw02_tih_page = CType(Me.Table,vw02_tih_pageDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dangerous_good_id() As Decimal
            Get
                Return CType(Me(Me.tablevw02_tih_page.dangerous_good_idColumn),Decimal)
            End Get
            Set
                Me(Me.tablevw02_tih_page.dangerous_good_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dangerous_good_name_txt() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw02_tih_page.dangerous_good_name_txtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dangerous_good_name_txt' in table 'vw02_tih_page' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablevw02_tih_page.dangerous_good_name_txtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property guide_number_cd() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw02_tih_page.guide_number_cdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'guide_number_cd' in table 'vw02_tih_page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw02_tih_page.guide_number_cdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property un_number() As Decimal
            Get
                Return CType(Me(Me.tablevw02_tih_page.un_numberColumn),Decimal)
            End Get
            Set
                Me(Me.tablevw02_tih_page.un_numberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property chemical_symbol() As String
            Get
                Return CType(Me(Me.tablevw02_tih_page.chemical_symbolColumn),String)
            End Get
            Set
                Me(Me.tablevw02_tih_page.chemical_symbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property language_cd() As String
            Get
                Return CType(Me(Me.tablevw02_tih_page.language_cdColumn),String)
            End Get
            Set
                Me(Me.tablevw02_tih_page.language_cdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sort_order_num() As Decimal
            Get
                Return CType(Me(Me.tablevw02_tih_page.sort_order_numColumn),Decimal)
            End Get
            Set
                Me(Me.tablevw02_tih_page.sort_order_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property polymerization_ind() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw02_tih_page.polymerization_indColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'polymerization_ind' in table 'vw02_tih_page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw02_tih_page.polymerization_indColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isdangerous_good_name_txtNull() As Boolean
            Return Me.IsNull(Me.tablevw02_tih_page.dangerous_good_name_txtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setdangerous_good_name_txtNull()
            Me(Me.tablevw02_tih_page.dangerous_good_name_txtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isguide_number_cdNull() As Boolean
            Return Me.IsNull(Me.tablevw02_tih_page.guide_number_cdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setguide_number_cdNull()
            Me(Me.tablevw02_tih_page.guide_number_cdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispolymerization_indNull() As Boolean
            Return Me.IsNull(Me.tablevw02_tih_page.polymerization_indColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpolymerization_indNull()
            Me(Me.tablevw02_tih_page.polymerization_indColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class vw03_yellow_pageRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw03_yellow_page As vw03_yellow_pageDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw03_yellow_page = CType(Me.Table,vw03_yellow_pageDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property un_number() As Decimal
            Get
                Return CType(Me(Me.tablevw03_yellow_page.un_numberColumn),Decimal)
            End Get
            Set
                Me(Me.tablevw03_yellow_page.un_numberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property guide_number_cd() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw03_yellow_page.guide_number_cdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'guide_number_cd' in table 'vw03_yellow_page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw03_yellow_page.guide_number_cdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property polymerization_ind() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw03_yellow_page.polymerization_indColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'polymerization_ind' in table 'vw03_yellow_page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw03_yellow_page.polymerization_indColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dangerous_good_name_txt() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw03_yellow_page.dangerous_good_name_txtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dangerous_good_name_txt' in table 'vw03_yellow_page' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw03_yellow_page.dangerous_good_name_txtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property language_cd() As String
            Get
                Return CType(Me(Me.tablevw03_yellow_page.language_cdColumn),String)
            End Get
            Set
                Me(Me.tablevw03_yellow_page.language_cdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tih() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw03_yellow_page.tihColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tih' in table 'vw03_yellow_page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw03_yellow_page.tihColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property water() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw03_yellow_page.waterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'water' in table 'vw03_yellow_page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw03_yellow_page.waterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property chemwar() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw03_yellow_page.chemwarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'chemwar' in table 'vw03_yellow_page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw03_yellow_page.chemwarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sort_order_num() As Decimal
            Get
                Return CType(Me(Me.tablevw03_yellow_page.sort_order_numColumn),Decimal)
            End Get
            Set
                Me(Me.tablevw03_yellow_page.sort_order_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dangerous_good_id() As Decimal
            Get
                Return CType(Me(Me.tablevw03_yellow_page.dangerous_good_idColumn),Decimal)
            End Get
            Set
                Me(Me.tablevw03_yellow_page.dangerous_good_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isguide_number_cdNull() As Boolean
            Return Me.IsNull(Me.tablevw03_yellow_page.guide_number_cdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setguide_number_cdNull()
            Me(Me.tablevw03_yellow_page.guide_number_cdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispolymerization_indNull() As Boolean
            Return Me.IsNull(Me.tablevw03_yellow_page.polymerization_indColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpolymerization_indNull()
            Me(Me.tablevw03_yellow_page.polymerization_indColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isdangerous_good_name_txtNull() As Boolean
            Return Me.IsNull(Me.tablevw03_yellow_page.dangerous_good_name_txtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setdangerous_good_name_txtNull()
            Me(Me.tablevw03_yellow_page.dangerous_good_name_txtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstihNull() As Boolean
            Return Me.IsNull(Me.tablevw03_yellow_page.tihColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettihNull()
            Me(Me.tablevw03_yellow_page.tihColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IswaterNull() As Boolean
            Return Me.IsNull(Me.tablevw03_yellow_page.waterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetwaterNull()
            Me(Me.tablevw03_yellow_page.waterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IschemwarNull() As Boolean
            Return Me.IsNull(Me.tablevw03_yellow_page.chemwarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetchemwarNull()
            Me(Me.tablevw03_yellow_page.chemwarColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class vw05_water_reactive_materialsRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw05_water_reactive_materials As vw05_water_reactive_materialsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw05_water_reactive_materials = CType(Me.Table,vw05_water_reactive_materialsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TIH_GUIDE_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw05_water_reactive_materials.TIH_GUIDE_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIH_GUIDE_CD' in table 'vw05_water_reactive_materials' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw05_water_reactive_materials.TIH_GUIDE_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UN_NUMBER() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw05_water_reactive_materials.UN_NUMBERColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UN_NUMBER' in table 'vw05_water_reactive_materials' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw05_water_reactive_materials.UN_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GUIDE_NUMBER_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw05_water_reactive_materials.GUIDE_NUMBER_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GUIDE_NUMBER_CD' in table 'vw05_water_reactive_materials' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw05_water_reactive_materials.GUIDE_NUMBER_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DANGEROUS_GOOD_NAME_TXT() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw05_water_reactive_materials.DANGEROUS_GOOD_NAME_TXTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DANGEROUS_GOOD_NAME_TXT' in table 'vw05_water_reactive_materia"& _ 
                            "ls' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw05_water_reactive_materials.DANGEROUS_GOOD_NAME_TXTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SORT_ORDER_NUM() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw05_water_reactive_materials.SORT_ORDER_NUMColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SORT_ORDER_NUM' in table 'vw05_water_reactive_materials' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw05_water_reactive_materials.SORT_ORDER_NUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LANGUAGE_CD() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw05_water_reactive_materials.LANGUAGE_CDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LANGUAGE_CD' in table 'vw05_water_reactive_materials' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw05_water_reactive_materials.LANGUAGE_CDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHEMICAL_SYMBOL() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw05_water_reactive_materials.CHEMICAL_SYMBOLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHEMICAL_SYMBOL' in table 'vw05_water_reactive_materials' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw05_water_reactive_materials.CHEMICAL_SYMBOLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRIORITY_ORDER_NUM() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw05_water_reactive_materials.PRIORITY_ORDER_NUMColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRIORITY_ORDER_NUM' in table 'vw05_water_reactive_materials' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw05_water_reactive_materials.PRIORITY_ORDER_NUMColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
