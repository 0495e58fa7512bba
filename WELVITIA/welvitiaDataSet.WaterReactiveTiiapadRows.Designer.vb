Option Strict Off
Option Explicit On

Partial Public Class welvitiaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vw05_water_reactive_materialsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TIH_GAS_PRODUCED() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw05_water_reactive_materials.TIH_GAS_PRODUCEDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIH_GAS_PRODUCED' in table 'vw05_water_reactive_materials'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw05_water_reactive_materials.TIH_GAS_PRODUCEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DANGEROUS_GOOD_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw05_water_reactive_materials.DANGEROUS_GOOD_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DANGEROUS_GOOD_ID' in table 'vw05_water_reactive_materials'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw05_water_reactive_materials.DANGEROUS_GOOD_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property POLYMERIZATION_IND() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevw05_water_reactive_materials.POLYMERIZATION_INDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POLYMERIZATION_IND' in table 'vw05_water_reactive_materials'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw05_water_reactive_materials.POLYMERIZATION_INDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTIH_GUIDE_CDNull() As Boolean
            Return Me.IsNull(Me.tablevw05_water_reactive_materials.TIH_GUIDE_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTIH_GUIDE_CDNull()
            Me(Me.tablevw05_water_reactive_materials.TIH_GUIDE_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUN_NUMBERNull() As Boolean
            Return Me.IsNull(Me.tablevw05_water_reactive_materials.UN_NUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUN_NUMBERNull()
            Me(Me.tablevw05_water_reactive_materials.UN_NUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGUIDE_NUMBER_CDNull() As Boolean
            Return Me.IsNull(Me.tablevw05_water_reactive_materials.GUIDE_NUMBER_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGUIDE_NUMBER_CDNull()
            Me(Me.tablevw05_water_reactive_materials.GUIDE_NUMBER_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDANGEROUS_GOOD_NAME_TXTNull() As Boolean
            Return Me.IsNull(Me.tablevw05_water_reactive_materials.DANGEROUS_GOOD_NAME_TXTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDANGEROUS_GOOD_NAME_TXTNull()
            Me(Me.tablevw05_water_reactive_materials.DANGEROUS_GOOD_NAME_TXTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSORT_ORDER_NUMNull() As Boolean
            Return Me.IsNull(Me.tablevw05_water_reactive_materials.SORT_ORDER_NUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSORT_ORDER_NUMNull()
            Me(Me.tablevw05_water_reactive_materials.SORT_ORDER_NUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLANGUAGE_CDNull() As Boolean
            Return Me.IsNull(Me.tablevw05_water_reactive_materials.LANGUAGE_CDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLANGUAGE_CDNull()
            Me(Me.tablevw05_water_reactive_materials.LANGUAGE_CDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCHEMICAL_SYMBOLNull() As Boolean
            Return Me.IsNull(Me.tablevw05_water_reactive_materials.CHEMICAL_SYMBOLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCHEMICAL_SYMBOLNull()
            Me(Me.tablevw05_water_reactive_materials.CHEMICAL_SYMBOLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPRIORITY_ORDER_NUMNull() As Boolean
            Return Me.IsNull(Me.tablevw05_water_reactive_materials.PRIORITY_ORDER_NUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPRIORITY_ORDER_NUMNull()
            Me(Me.tablevw05_water_reactive_materials.PRIORITY_ORDER_NUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTIH_GAS_PRODUCEDNull() As Boolean
            Return Me.IsNull(Me.tablevw05_water_reactive_materials.TIH_GAS_PRODUCEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTIH_GAS_PRODUCEDNull()
            Me(Me.tablevw05_water_reactive_materials.TIH_GAS_PRODUCEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDANGEROUS_GOOD_IDNull() As Boolean
            Return Me.IsNull(Me.tablevw05_water_reactive_materials.DANGEROUS_GOOD_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDANGEROUS_GOOD_IDNull()
            Me(Me.tablevw05_water_reactive_materials.DANGEROUS_GOOD_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPOLYMERIZATION_INDNull() As Boolean
            Return Me.IsNull(Me.tablevw05_water_reactive_materials.POLYMERIZATION_INDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPOLYMERIZATION_INDNull()
            Me(Me.tablevw05_water_reactive_materials.POLYMERIZATION_INDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class vw06_tiiapadRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw06_tiiapad As vw06_tiiapadDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw06_tiiapad = CType(Me.Table,vw06_tiiapadDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dangerous_good_id() As Decimal
            Get
                Return CType(Me(Me.tablevw06_tiiapad.dangerous_good_idColumn),Decimal)
            End Get
            Set
                Me(Me.tablevw06_tiiapad.dangerous_good_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property language_cd() As String
            Get
                Return CType(Me(Me.tablevw06_tiiapad.language_cdColumn),String)
            End Get
            Set
                Me(Me.tablevw06_tiiapad.language_cdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dangerous_good_name_txt() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.dangerous_good_name_txtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dangerous_good_name_txt' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.dangerous_good_name_txtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property un_number() As Decimal
            Get
                Return CType(Me(Me.tablevw06_tiiapad.un_numberColumn),Decimal)
            End Get
            Set
                Me(Me.tablevw06_tiiapad.un_numberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property circumstance_type_cd() As String
            Get
                Return CType(Me(Me.tablevw06_tiiapad.circumstance_type_cdColumn),String)
            End Get
            Set
                Me(Me.tablevw06_tiiapad.circumstance_type_cdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property circumstance_type_txt() As String
            Get
                Return CType(Me(Me.tablevw06_tiiapad.circumstance_type_txtColumn),String)
            End Get
            Set
                Me(Me.tablevw06_tiiapad.circumstance_type_txtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property guide_number_cd() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.guide_number_cdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'guide_number_cd' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.guide_number_cdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property polymerization_ind() As Decimal
            Get
                Return CType(Me(Me.tablevw06_tiiapad.polymerization_indColumn),Decimal)
            End Get
            Set
                Me(Me.tablevw06_tiiapad.polymerization_indColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property simetric() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.simetricColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'simetric' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.simetricColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spdmetric() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.spdmetricColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spdmetric' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.spdmetricColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spnmetric() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.spnmetricColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spnmetric' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.spnmetricColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property limetric() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.limetricColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'limetric' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.limetricColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lpdmetric() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.lpdmetricColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lpdmetric' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.lpdmetricColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lpnmetric() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.lpnmetricColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lpnmetric' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.lpnmetricColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property siimperial() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.siimperialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'siimperial' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.siimperialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spdimperial() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.spdimperialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spdimperial' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.spdimperialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spnimperial() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.spnimperialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spnimperial' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.spnimperialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property liimperial() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.liimperialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'liimperial' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.liimperialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lpdimperial() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.lpdimperialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lpdimperial' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.lpdimperialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lpnimperial() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.lpnimperialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lpnimperial' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.lpnimperialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property simetricunit() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.simetricunitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'simetricunit' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.simetricunitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spdmetricunit() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.spdmetricunitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spdmetricunit' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.spdmetricunitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spnmetricunit() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.spnmetricunitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spnmetricunit' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.spnmetricunitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property limetricunit() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.limetricunitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'limetricunit' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.limetricunitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lpdmetricunit() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw06_tiiapad.lpdmetricunitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lpdmetricunit' in table 'vw06_tiiapad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw06_tiiapad.lpdmetricunitColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
