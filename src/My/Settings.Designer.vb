Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.3.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("160")>  _
        Public Property CH1hi() As Double
            Get
                Return CType(Me("CH1hi"),Double)
            End Get
            Set
                Me("CH1hi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-40")>  _
        Public Property CH1lo() As Double
            Get
                Return CType(Me("CH1lo"),Double)
            End Get
            Set
                Me("CH1lo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property CH3hi() As Double
            Get
                Return CType(Me("CH3hi"),Double)
            End Get
            Set
                Me("CH3hi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property CH3lo() As Double
            Get
                Return CType(Me("CH3lo"),Double)
            End Get
            Set
                Me("CH3lo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property CH1顏色() As Global.System.Drawing.Color
            Get
                Return CType(Me("CH1顏色"),Global.System.Drawing.Color)
            End Get
            Set
                Me("CH1顏色") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 128, 0")>  _
        Public Property CH2顏色() As Global.System.Drawing.Color
            Get
                Return CType(Me("CH2顏色"),Global.System.Drawing.Color)
            End Get
            Set
                Me("CH2顏色") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Blue")>  _
        Public Property CH3顏色() As Global.System.Drawing.Color
            Get
                Return CType(Me("CH3顏色"),Global.System.Drawing.Color)
            End Get
            Set
                Me("CH3顏色") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 192, 192")>  _
        Public Property CH4顏色() As Global.System.Drawing.Color
            Get
                Return CType(Me("CH4顏色"),Global.System.Drawing.Color)
            End Get
            Set
                Me("CH4顏色") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property CH1線條() As Double
            Get
                Return CType(Me("CH1線條"),Double)
            End Get
            Set
                Me("CH1線條") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property CH2線條() As Double
            Get
                Return CType(Me("CH2線條"),Double)
            End Get
            Set
                Me("CH2線條") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property CH3線條() As Double
            Get
                Return CType(Me("CH3線條"),Double)
            End Get
            Set
                Me("CH3線條") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property CH4線條() As Double
            Get
                Return CType(Me("CH4線條"),Double)
            End Get
            Set
                Me("CH4線條") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1.12")>  _
        Public Property 版本() As String
            Get
                Return CType(Me("版本"),String)
            End Get
            Set
                Me("版本") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Untitle")>  _
        Public Property 曲線標題() As String
            Get
                Return CType(Me("曲線標題"),String)
            End Get
            Set
                Me("曲線標題") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Untitle")>  _
        Public Property 檔名標題() As String
            Get
                Return CType(Me("檔名標題"),String)
            End Get
            Set
                Me("檔名標題") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("TPV")>  _
        Public Property CH1Title() As String
            Get
                Return CType(Me("CH1Title"),String)
            End Get
            Set
                Me("CH1Title") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("TSV")>  _
        Public Property CH2Title() As String
            Get
                Return CType(Me("CH2Title"),String)
            End Get
            Set
                Me("CH2Title") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HPV")>  _
        Public Property CH3Title() As String
            Get
                Return CType(Me("CH3Title"),String)
            End Get
            Set
                Me("CH3Title") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HSV")>  _
        Public Property CH4Title() As String
            Get
                Return CType(Me("CH4Title"),String)
            End Get
            Set
                Me("CH4Title") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("℃")>  _
        Public Property CH1Unit() As String
            Get
                Return CType(Me("CH1Unit"),String)
            End Get
            Set
                Me("CH1Unit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("%RH")>  _
        Public Property CH3Unit() As String
            Get
                Return CType(Me("CH3Unit"),String)
            End Get
            Set
                Me("CH3Unit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("℃")>  _
        Public Property CH2Unit() As String
            Get
                Return CType(Me("CH2Unit"),String)
            End Get
            Set
                Me("CH2Unit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("%RH")>  _
        Public Property CH4Unit() As String
            Get
                Return CType(Me("CH4Unit"),String)
            End Get
            Set
                Me("CH4Unit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CH5")>  _
        Public Property CH5Title() As String
            Get
                Return CType(Me("CH5Title"),String)
            End Get
            Set
                Me("CH5Title") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Pa")>  _
        Public Property CH5Unit() As String
            Get
                Return CType(Me("CH5Unit"),String)
            End Get
            Set
                Me("CH5Unit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Purple")>  _
        Public Property CH5顏色() As Global.System.Drawing.Color
            Get
                Return CType(Me("CH5顏色"),Global.System.Drawing.Color)
            End Get
            Set
                Me("CH5顏色") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property CH5線條() As Integer
            Get
                Return CType(Me("CH5線條"),Integer)
            End Get
            Set
                Me("CH5線條") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CH6")>  _
        Public Property CH6Title() As String
            Get
                Return CType(Me("CH6Title"),String)
            End Get
            Set
                Me("CH6Title") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Pa")>  _
        Public Property CH6Unit() As String
            Get
                Return CType(Me("CH6Unit"),String)
            End Get
            Set
                Me("CH6Unit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 128, 255")>  _
        Public Property CH6顏色() As Global.System.Drawing.Color
            Get
                Return CType(Me("CH6顏色"),Global.System.Drawing.Color)
            End Get
            Set
                Me("CH6顏色") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property CH6線條() As Integer
            Get
                Return CType(Me("CH6線條"),Integer)
            End Get
            Set
                Me("CH6線條") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("110")>  _
        Public Property CH2hi() As Double
            Get
                Return CType(Me("CH2hi"),Double)
            End Get
            Set
                Me("CH2hi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-10")>  _
        Public Property CH2lo() As Double
            Get
                Return CType(Me("CH2lo"),Double)
            End Get
            Set
                Me("CH2lo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("120")>  _
        Public Property CH4hi() As Double
            Get
                Return CType(Me("CH4hi"),Double)
            End Get
            Set
                Me("CH4hi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-20")>  _
        Public Property CH4lo() As Double
            Get
                Return CType(Me("CH4lo"),Double)
            End Get
            Set
                Me("CH4lo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("130")>  _
        Public Property CH5hi() As Double
            Get
                Return CType(Me("CH5hi"),Double)
            End Get
            Set
                Me("CH5hi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-30")>  _
        Public Property CH5lo() As Double
            Get
                Return CType(Me("CH5lo"),Double)
            End Get
            Set
                Me("CH5lo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("140")>  _
        Public Property CH6hi() As Double
            Get
                Return CType(Me("CH6hi"),Double)
            End Get
            Set
                Me("CH6hi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-40")>  _
        Public Property CH6lo() As Double
            Get
                Return CType(Me("CH6lo"),Double)
            End Get
            Set
                Me("CH6lo") = value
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
        Friend ReadOnly Property Settings() As Global.THView.My.MySettings
            Get
                Return Global.THView.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
