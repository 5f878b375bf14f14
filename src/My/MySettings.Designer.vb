Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.11.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings 자동 저장 기능"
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
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Jinchal_ControlsSize() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Jinchal_ControlsSize"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("Jinchal_ControlsSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sunap_ControlsSize() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Sunap_ControlsSize"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("Sunap_ControlsSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order_ControlsSize() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Order_ControlsSize"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("Order_ControlsSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Prescription_UseBlink() As Boolean
            Get
                Return CType(Me("Prescription_UseBlink"),Boolean)
            End Get
            Set
                Me("Prescription_UseBlink") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property IbwonFirst() As Boolean
            Get
                Return CType(Me("IbwonFirst"),Boolean)
            End Get
            Set
                Me("IbwonFirst") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Skcode_KeyEnterSelectDown() As Boolean
            Get
                Return CType(Me("Skcode_KeyEnterSelectDown"),Boolean)
            End Get
            Set
                Me("Skcode_KeyEnterSelectDown") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("120")>  _
        Public Property Prescription_ccHotkey() As Integer
            Get
                Return CType(Me("Prescription_ccHotkey"),Integer)
            End Get
            Set
                Me("Prescription_ccHotkey") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Jinchal_협의진찰() As Boolean
            Get
                Return CType(Me("Jinchal_협의진찰"),Boolean)
            End Get
            Set
                Me("Jinchal_협의진찰") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Jinchal_UseWereSoundAlert() As Boolean
            Get
                Return CType(Me("Jinchal_UseWereSoundAlert"),Boolean)
            End Get
            Set
                Me("Jinchal_UseWereSoundAlert") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Jinchal_지시기록분리안함() As Boolean
            Get
                Return CType(Me("Jinchal_지시기록분리안함"),Boolean)
            End Get
            Set
                Me("Jinchal_지시기록분리안함") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Jinchal_TabMainSetting() As String
            Get
                Return CType(Me("Jinchal_TabMainSetting"),String)
            End Get
            Set
                Me("Jinchal_TabMainSetting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Jinchal_저장시현재일() As Boolean
            Get
                Return CType(Me("Jinchal_저장시현재일"),Boolean)
            End Get
            Set
                Me("Jinchal_저장시현재일") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Jinchal_주요증상기본탭설정() As Integer
            Get
                Return CType(Me("Jinchal_주요증상기본탭설정"),Integer)
            End Get
            Set
                Me("Jinchal_주요증상기본탭설정") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Jinchal_외래재저장() As Boolean
            Get
                Return CType(Me("Jinchal_외래재저장"),Boolean)
            End Get
            Set
                Me("Jinchal_외래재저장") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Consult_답변일시() As String
            Get
                Return CType(Me("Consult_답변일시"),String)
            End Get
            Set
                Me("Consult_답변일시") = value
            End Set
        End Property
    End Class
End Namespace
