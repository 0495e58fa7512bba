Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("select * from vw01_orange_page")>  _
        Public Property OrangeSQL() As String
            Get
                Return CType(Me("OrangeSQL"),String)
            End Get
            Set
                Me("OrangeSQL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("select DANGEROUS_GOOD_ID,LANGUAGE_CD, DANGEROUS_GOOD_NAME_TXT, DANGEROUS_GOOD_NAME_TXT_NO_" & _ 
            "ACCENT, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " UN_NUMBER, CIRCUMSTANCE_TYPE_CD, CIRCUMSTANCE_TYPE_TXT, GUID" & _ 
            "E_NUMBER_CD, POLYMERIZATION_IND," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " SIMETRIC + ' m' as SIMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " SPDMETRIC " & _ 
            "+ ' km' as SPDMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " SPNMETRIC + ' km' as SPNMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " LIMETRIC + ' m' as " & _ 
            "LIMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " LPDMETRIC + ' km' as LPDMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " LPNMETRIC +" & _ 
            " ' km' as LPNMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " SIIMPERIAL, lower(SIIMPERIALUNIT) as SIIMPERIALUNIT," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & _ 
            "SPDIMPERIAL + ' ' + lower(SPDIMPERIALUNIT) as SPDIMPERIAL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " SPNIMPERIAL + ' ' + lower(SPNIMPERIALUNIT) as SPNIMPERIAL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " LIIMPERIAL," & _ 
            " lower(LIIMPERIALUNIT) as LIIMPERIALUNIT," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " LPDIMPERIAL + ' ' + lower(LPDIMPERIALUNIT) as LPDIMPERIAL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " LPNIMPERIAL + ' ' + lower(LPNIMPERIALUNIT) as " & _ 
            "LPNIMPERIAL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " SORT_ORDER_NUM from VW06_TIIAPAD")>  _
        Public Property TIHSQL() As String
            Get
                Return CType(Me("TIHSQL"),String)
            End Get
            Set
                Me("TIHSQL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("select * from VW03_YELLOW_PAGE")>  _
        Public Property MaterialSQL() As String
            Get
                Return CType(Me("MaterialSQL"),String)
            End Get
            Set
                Me("MaterialSQL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ENG")>  _
        Public Property language() As String
            Get
                Return CType(Me("language"),String)
            End Get
            Set
                Me("language") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("select TIH_GUIDE_CD, UN_NUMBER,GUIDE_NUMBER_CD,DANGEROUS_GOOD_NAME_TXT,DANGEROUS_GOO" & _ 
            "D_NAME_TXT_NO_ACCENT,SORT_ORDER_NUM,LANGUAGE_CD,CHEMICAL_SYMBOL,PRIORITY_ORDER_N" & _ 
            "UM,TIH_GAS_PRODUCED,DANGEROUS_GOOD_ID,POLYMERIZATION_IND from VW05_WATER_REACTIV" & _ 
            "E_MATERIALS")>  _
        Public Property WaterSQL() As String
            Get
                Return CType(Me("WaterSQL"),String)
            End Get
            Set
                Me("WaterSQL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("select * from history")>  _
        Public Property HistorySQL() As String
            Get
                Return CType(Me("HistorySQL"),String)
            End Get
            Set
                Me("HistorySQL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("delete from history")>  _
        Public Property HistoryDelSQL() As String
            Get
                Return CType(Me("HistoryDelSQL"),String)
            End Get
            Set
                Me("HistoryDelSQL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("select * from images")>  _
        Public Property ImagesSQL() As String
            Get
                Return CType(Me("ImagesSQL"),String)
            End Get
            Set
                Me("ImagesSQL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("select * from vw07_footnote")>  _
        Public Property FootnoteSQL() As String
            Get
                Return CType(Me("FootnoteSQL"),String)
            End Get
            Set
                Me("FootnoteSQL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("select DANGEROUS_GOOD_ID,LANGUAGE_CD, DANGEROUS_GOOD_NAME_TXT, DANGEROUS_GOOD_NAME_TXT_NO_" & _ 
            "ACCENT," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " UN_NUMBER, CIRCUMSTANCE_TYPE_CD, CIRCUMSTANCE_TYPE_TXT, GUIDE_NUMBER_CD, POLYMERIZATION_IND, TRA" & _ 
            "NSPORT_CONTAINER," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " FIDMETRIC + ' m' as FIDMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " FIDIMPERIAL + ' ft' as FIDIMPERI" & _ 
            "AL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PDLMETRIC + ' km' as PDLMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PDLIMPERIAL + ' mi' as PDLIMPERIAL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PDMMETRIC + ' km' as PDMMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PDMIMPERIAL + ' mi' as PDMIMPERIAL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PDHMETRIC + ' km' as PDHMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PDHIMPERIAL + ' mi' " & _ 
            "as PDHIMPERIAL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PNLMETRIC + ' km' as PNLMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PNLIMPERIAL + ' mi' as PNLIMPERIAL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PNMMETRIC + ' km' as PNMMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PNMIMPERIAL + ' mi' as PNMIMPERIAL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PNHMETRIC + ' km' as PNHMETRIC," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PNHIMPERIAL + ' mi' as " & _ 
            "PNHIMPERIAL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " SORT_ORDER_NUM from TABLE3")>  _
        Public Property Table3SQL() As String
            Get
                Return CType(Me("Table3SQL"),String)
            End Get
            Set
                Me("Table3SQL") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.libERG.My.MySettings
            Get
                Return Global.libERG.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
