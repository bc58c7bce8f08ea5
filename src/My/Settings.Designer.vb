Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "14.0.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=172.16.0.12;Initial Catalog=optical;User ID=sa;password=<password>")>  _
        Public Property OpticalCon() As String
            Get
                Return CType(Me("OpticalCon"),String)
            End Get
            Set
                Me("OpticalCon") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=172.16.0.12;Initial Catalog=SYDARA_BEN;User ID=sa;password=<password>")>  _
        Public Property SydaraCon() As String
            Get
                Return CType(Me("SydaraCon"),String)
            End Get
            Set
                Me("SydaraCon") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=172.16.0.12;Initial Catalog=SNC;User ID=sa;password=<password>")>  _
        Public Property SNCCon() As String
            Get
                Return CType(Me("SNCCon"),String)
            End Get
            Set
                Me("SNCCon") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Calibri, 9.75pt, style=Bold")>  _
        Public Property DPEFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("DPEFont"),Global.System.Drawing.Font)
            End Get
            Set
                Me("DPEFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("50, 20")>  _
        Public Property DPEPagePoint() As Global.System.Drawing.Point
            Get
                Return CType(Me("DPEPagePoint"),Global.System.Drawing.Point)
            End Get
            Set
                Me("DPEPagePoint") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property DPEColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("DPEColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DPEColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CardSize")>  _
        Public Property DPEPaperSize() As String
            Get
                Return CType(Me("DPEPaperSize"),String)
            End Get
            Set
                Me("DPEPaperSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SMSService() As Boolean
            Get
                Return CType(Me("SMSService"),Boolean)
            End Get
            Set
                Me("SMSService") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("All")>  _
        Public Property ChargeList() As String
            Get
                Return CType(Me("ChargeList"),String)
            End Get
            Set
                Me("ChargeList") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AccountHeadDisplay() As Boolean
            Get
                Return CType(Me("AccountHeadDisplay"),Boolean)
            End Get
            Set
                Me("AccountHeadDisplay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\SIS Setting\")>  _
        Public Property SettingsLocation() As String
            Get
                Return CType(Me("SettingsLocation"),String)
            End Get
            Set
                Me("SettingsLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=172.16.0.12;Initial Catalog=CAS;User ID=sa;password=<password>")>  _
        Public Property CASCon() As String
            Get
                Return CType(Me("CASCon"),String)
            End Get
            Set
                Me("CASCon") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.ITDepartment.My.MySettings
            Get
                Return Global.ITDepartment.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
