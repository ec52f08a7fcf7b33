Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings 自動保存機能"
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
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property LastBookCategoryVerticalBook() As Integer
            Get
                Return CType(Me("LastBookCategoryVerticalBook"),Integer)
            End Get
            Set
                Me("LastBookCategoryVerticalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property LastBookVerticalBook() As Integer
            Get
                Return CType(Me("LastBookVerticalBook"),Integer)
            End Get
            Set
                Me("LastBookVerticalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastSpeedVerticalBook() As Integer
            Get
                Return CType(Me("LastSpeedVerticalBook"),Integer)
            End Get
            Set
                Me("LastSpeedVerticalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastCharNumbersVerticalBook() As Integer
            Get
                Return CType(Me("LastCharNumbersVerticalBook"),Integer)
            End Get
            Set
                Me("LastCharNumbersVerticalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastCharSizeVerticalBook() As Integer
            Get
                Return CType(Me("LastCharSizeVerticalBook"),Integer)
            End Get
            Set
                Me("LastCharSizeVerticalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastBookSizeVerticalBook() As String
            Get
                Return CType(Me("LastBookSizeVerticalBook"),String)
            End Get
            Set
                Me("LastBookSizeVerticalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastFlipPageVerticalSpeed() As String
            Get
                Return CType(Me("LastFlipPageVerticalSpeed"),String)
            End Get
            Set
                Me("LastFlipPageVerticalSpeed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastBookBackColorVertical() As String
            Get
                Return CType(Me("LastBookBackColorVertical"),String)
            End Get
            Set
                Me("LastBookBackColorVertical") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property LastBookCategoryHorizontalBook() As Integer
            Get
                Return CType(Me("LastBookCategoryHorizontalBook"),Integer)
            End Get
            Set
                Me("LastBookCategoryHorizontalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property LastBookHorizontalBook() As Integer
            Get
                Return CType(Me("LastBookHorizontalBook"),Integer)
            End Get
            Set
                Me("LastBookHorizontalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastSpeedHorizontalBook() As Integer
            Get
                Return CType(Me("LastSpeedHorizontalBook"),Integer)
            End Get
            Set
                Me("LastSpeedHorizontalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastCharNumbersHorizontalBook() As Integer
            Get
                Return CType(Me("LastCharNumbersHorizontalBook"),Integer)
            End Get
            Set
                Me("LastCharNumbersHorizontalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastCharSizeHorizontalBook() As Integer
            Get
                Return CType(Me("LastCharSizeHorizontalBook"),Integer)
            End Get
            Set
                Me("LastCharSizeHorizontalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastBookSizeHorizontalBook() As String
            Get
                Return CType(Me("LastBookSizeHorizontalBook"),String)
            End Get
            Set
                Me("LastBookSizeHorizontalBook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastFlipPageHorizontalSpeed() As String
            Get
                Return CType(Me("LastFlipPageHorizontalSpeed"),String)
            End Get
            Set
                Me("LastFlipPageHorizontalSpeed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastBookBackColorHorizontal() As String
            Get
                Return CType(Me("LastBookBackColorHorizontal"),String)
            End Get
            Set
                Me("LastBookBackColorHorizontal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property LastBookCategoryVerticalChar() As Integer
            Get
                Return CType(Me("LastBookCategoryVerticalChar"),Integer)
            End Get
            Set
                Me("LastBookCategoryVerticalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property LastBookVerticalChar() As Integer
            Get
                Return CType(Me("LastBookVerticalChar"),Integer)
            End Get
            Set
                Me("LastBookVerticalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastSpeedVerticalChar() As Integer
            Get
                Return CType(Me("LastSpeedVerticalChar"),Integer)
            End Get
            Set
                Me("LastSpeedVerticalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastCharNumbersVerticalChar() As Integer
            Get
                Return CType(Me("LastCharNumbersVerticalChar"),Integer)
            End Get
            Set
                Me("LastCharNumbersVerticalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastCharSizeVerticalChar() As Integer
            Get
                Return CType(Me("LastCharSizeVerticalChar"),Integer)
            End Get
            Set
                Me("LastCharSizeVerticalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastBookSizeVerticalChar() As String
            Get
                Return CType(Me("LastBookSizeVerticalChar"),String)
            End Get
            Set
                Me("LastBookSizeVerticalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastPatternVertical() As String
            Get
                Return CType(Me("LastPatternVertical"),String)
            End Get
            Set
                Me("LastPatternVertical") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastStartCharSizeVertical() As String
            Get
                Return CType(Me("LastStartCharSizeVertical"),String)
            End Get
            Set
                Me("LastStartCharSizeVertical") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastZoomUpSpeedVertical() As String
            Get
                Return CType(Me("LastZoomUpSpeedVertical"),String)
            End Get
            Set
                Me("LastZoomUpSpeedVertical") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property LastBookCategoryHorizontalChar() As Integer
            Get
                Return CType(Me("LastBookCategoryHorizontalChar"),Integer)
            End Get
            Set
                Me("LastBookCategoryHorizontalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property LastBookHorizontalChar() As Integer
            Get
                Return CType(Me("LastBookHorizontalChar"),Integer)
            End Get
            Set
                Me("LastBookHorizontalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastSpeedHorizontalChar() As Integer
            Get
                Return CType(Me("LastSpeedHorizontalChar"),Integer)
            End Get
            Set
                Me("LastSpeedHorizontalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastCharNumbersHorizontalChar() As Integer
            Get
                Return CType(Me("LastCharNumbersHorizontalChar"),Integer)
            End Get
            Set
                Me("LastCharNumbersHorizontalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastCharSizeHorizontalChar() As Integer
            Get
                Return CType(Me("LastCharSizeHorizontalChar"),Integer)
            End Get
            Set
                Me("LastCharSizeHorizontalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastBookSizeHorizontalChar() As String
            Get
                Return CType(Me("LastBookSizeHorizontalChar"),String)
            End Get
            Set
                Me("LastBookSizeHorizontalChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastPatternHorizontal() As String
            Get
                Return CType(Me("LastPatternHorizontal"),String)
            End Get
            Set
                Me("LastPatternHorizontal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastStartCharSizeHorizontal() As String
            Get
                Return CType(Me("LastStartCharSizeHorizontal"),String)
            End Get
            Set
                Me("LastStartCharSizeHorizontal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastZoomUpSpeedHorizontal() As String
            Get
                Return CType(Me("LastZoomUpSpeedHorizontal"),String)
            End Get
            Set
                Me("LastZoomUpSpeedHorizontal") = value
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
        Friend ReadOnly Property Settings() As Global.WindowsApplication1.My.MySettings
            Get
                Return Global.WindowsApplication1.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
