Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property nightMode() As Global.System.Boolean
            Get
                Return CType(Me("nightMode"),Global.System.Boolean)
            End Get
            Set
                Me("nightMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property highlighter() As Global.System.Boolean
            Get
                Return CType(Me("highlighter"),Global.System.Boolean)
            End Get
            Set
                Me("highlighter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property backspace() As Global.System.Boolean
            Get
                Return CType(Me("backspace"),Global.System.Boolean)
            End Get
            Set
                Me("backspace") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property backspaceTypeSpecial() As Global.System.Boolean
            Get
                Return CType(Me("backspaceTypeSpecial"),Global.System.Boolean)
            End Get
            Set
                Me("backspaceTypeSpecial") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property backspaceTypeCurrentBackspaceNotCount() As Global.System.Boolean
            Get
                Return CType(Me("backspaceTypeCurrentBackspaceNotCount"),Global.System.Boolean)
            End Get
            Set
                Me("backspaceTypeCurrentBackspaceNotCount") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property autoScroll() As Global.System.Boolean
            Get
                Return CType(Me("autoScroll"),Global.System.Boolean)
            End Get
            Set
                Me("autoScroll") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property inbuiltRemington() As Global.System.Boolean
            Get
                Return CType(Me("inbuiltRemington"),Global.System.Boolean)
            End Get
            Set
                Me("inbuiltRemington") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property haveInternetConnection() As Global.System.Boolean
            Get
                Return CType(Me("haveInternetConnection"),Global.System.Boolean)
            End Get
            Set
                Me("haveInternetConnection") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property detailsSavedToUs() As Global.System.Boolean
            Get
                Return CType(Me("detailsSavedToUs"),Global.System.Boolean)
            End Get
            Set
                Me("detailsSavedToUs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property allowedLiveTest() As Global.System.Boolean
            Get
                Return CType(Me("allowedLiveTest"),Global.System.Boolean)
            End Get
            Set
                Me("allowedLiveTest") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property allowedLiveTestResult() As Global.System.Boolean
            Get
                Return CType(Me("allowedLiveTestResult"),Global.System.Boolean)
            End Get
            Set
                Me("allowedLiveTestResult") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property showUserMessageDialog() As Global.System.Boolean
            Get
                Return CType(Me("showUserMessageDialog"),Global.System.Boolean)
            End Get
            Set
                Me("showUserMessageDialog") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property validTillFetchedFromServer() As Global.System.Boolean
            Get
                Return CType(Me("validTillFetchedFromServer"),Global.System.Boolean)
            End Get
            Set
                Me("validTillFetchedFromServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property count() As Global.System.Int32
            Get
                Return CType(Me("count"),Global.System.Int32)
            End Get
            Set
                Me("count") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property wordLimit() As Global.System.Int32
            Get
                Return CType(Me("wordLimit"),Global.System.Int32)
            End Get
            Set
                Me("wordLimit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property hour() As Global.System.Int32
            Get
                Return CType(Me("hour"),Global.System.Int32)
            End Get
            Set
                Me("hour") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property min() As Global.System.Int32
            Get
                Return CType(Me("min"),Global.System.Int32)
            End Get
            Set
                Me("min") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property sec() As Global.System.Int32
            Get
                Return CType(Me("sec"),Global.System.Int32)
            End Get
            Set
                Me("sec") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property backspaceCount() As Global.System.Int32
            Get
                Return CType(Me("backspaceCount"),Global.System.Int32)
            End Get
            Set
                Me("backspaceCount") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("7")>  _
        Public Property systemIdIncrement() As Global.System.Int32
            Get
                Return CType(Me("systemIdIncrement"),Global.System.Int32)
            End Get
            Set
                Me("systemIdIncrement") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("14")>  _
        Public Property englishFontSize() As Global.System.Single
            Get
                Return CType(Me("englishFontSize"),Global.System.Single)
            End Get
            Set
                Me("englishFontSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ParaType() As Global.System.String
            Get
                Return CType(Me("ParaType"),Global.System.String)
            End Get
            Set
                Me("ParaType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property activated() As Global.System.String
            Get
                Return CType(Me("activated"),Global.System.String)
            End Get
            Set
                Me("activated") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property activatedOn() As Global.System.String
            Get
                Return CType(Me("activatedOn"),Global.System.String)
            End Get
            Set
                Me("activatedOn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property chooseYourExam() As Global.System.String
            Get
                Return CType(Me("chooseYourExam"),Global.System.String)
            End Get
            Set
                Me("chooseYourExam") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property dateWhenUserIntsalled() As Global.System.String
            Get
                Return CType(Me("dateWhenUserIntsalled"),Global.System.String)
            End Get
            Set
                Me("dateWhenUserIntsalled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property day() As Global.System.String
            Get
                Return CType(Me("day"),Global.System.String)
            End Get
            Set
                Me("day") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property defaultUserName() As Global.System.String
            Get
                Return CType(Me("defaultUserName"),Global.System.String)
            End Get
            Set
                Me("defaultUserName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property dictationFileName() As Global.System.String
            Get
                Return CType(Me("dictationFileName"),Global.System.String)
            End Get
            Set
                Me("dictationFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property dictationGivenContent() As Global.System.String
            Get
                Return CType(Me("dictationGivenContent"),Global.System.String)
            End Get
            Set
                Me("dictationGivenContent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property dictationPath() As Global.System.String
            Get
                Return CType(Me("dictationPath"),Global.System.String)
            End Get
            Set
                Me("dictationPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property duration() As Global.System.String
            Get
                Return CType(Me("duration"),Global.System.String)
            End Get
            Set
                Me("duration") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property email() As Global.System.String
            Get
                Return CType(Me("email"),Global.System.String)
            End Get
            Set
                Me("email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property examYouArePreparing() As Global.System.String
            Get
                Return CType(Me("examYouArePreparing"),Global.System.String)
            End Get
            Set
                Me("examYouArePreparing") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Mangal")>  _
        Public Property fontName() As Global.System.String
            Get
                Return CType(Me("fontName"),Global.System.String)
            End Get
            Set
                Me("fontName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property fullAddress() As Global.System.String
            Get
                Return CType(Me("fullAddress"),Global.System.String)
            End Get
            Set
                Me("fullAddress") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property fullName() As Global.System.String
            Get
                Return CType(Me("fullName"),Global.System.String)
            End Get
            Set
                Me("fullName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property hourTime() As Global.System.String
            Get
                Return CType(Me("hourTime"),Global.System.String)
            End Get
            Set
                Me("hourTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property howYouKnowAboutUs() As Global.System.String
            Get
                Return CType(Me("howYouKnowAboutUs"),Global.System.String)
            End Get
            Set
                Me("howYouKnowAboutUs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Live_Test_Dictation_01")>  _
        Public Property liveTestDictationName() As Global.System.String
            Get
                Return CType(Me("liveTestDictationName"),Global.System.String)
            End Get
            Set
                Me("liveTestDictationName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://downloads.example/Ixralia_Typing_Updates/Live_Test_Dictation/Live_Test_Dictation_01.mp3")>  _
        Public Property liveTestDictationUrl() As Global.System.String
            Get
                Return CType(Me("liveTestDictationUrl"),Global.System.String)
            End Get
            Set
                Me("liveTestDictationUrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property messageToUser() As Global.System.String
            Get
                Return CType(Me("messageToUser"),Global.System.String)
            End Get
            Set
                Me("messageToUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property minuteTime() As Global.System.String
            Get
                Return CType(Me("minuteTime"),Global.System.String)
            End Get
            Set
                Me("minuteTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property mobileNo() As Global.System.String
            Get
                Return CType(Me("mobileNo"),Global.System.String)
            End Get
            Set
                Me("mobileNo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property month() As Global.System.String
            Get
                Return CType(Me("month"),Global.System.String)
            End Get
            Set
                Me("month") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property newSoftwareVersion() As Global.System.String
            Get
                Return CType(Me("newSoftwareVersion"),Global.System.String)
            End Get
            Set
                Me("newSoftwareVersion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property oldMessageToUser() As Global.System.String
            Get
                Return CType(Me("oldMessageToUser"),Global.System.String)
            End Get
            Set
                Me("oldMessageToUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property oldSoftwareVersion() As Global.System.String
            Get
                Return CType(Me("oldSoftwareVersion"),Global.System.String)
            End Get
            Set
                Me("oldSoftwareVersion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property osName() As Global.System.String
            Get
                Return CType(Me("osName"),Global.System.String)
            End Get
            Set
                Me("osName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property paraName() As Global.System.String
            Get
                Return CType(Me("paraName"),Global.System.String)
            End Get
            Set
                Me("paraName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property paragraphContent() As Global.System.String
            Get
                Return CType(Me("paragraphContent"),Global.System.String)
            End Get
            Set
                Me("paragraphContent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property rollNo() As Global.System.String
            Get
                Return CType(Me("rollNo"),Global.System.String)
            End Get
            Set
                Me("rollNo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property secondTime() As Global.System.String
            Get
                Return CType(Me("secondTime"),Global.System.String)
            End Get
            Set
                Me("secondTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property systemId() As Global.System.String
            Get
                Return CType(Me("systemId"),Global.System.String)
            End Get
            Set
                Me("systemId") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property userDictationContent() As Global.System.String
            Get
                Return CType(Me("userDictationContent"),Global.System.String)
            End Get
            Set
                Me("userDictationContent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property userIdFromDateTime() As Global.System.String
            Get
                Return CType(Me("userIdFromDateTime"),Global.System.String)
            End Get
            Set
                Me("userIdFromDateTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property userName() As Global.System.String
            Get
                Return CType(Me("userName"),Global.System.String)
            End Get
            Set
                Me("userName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property userResponse() As Global.System.String
            Get
                Return CType(Me("userResponse"),Global.System.String)
            End Get
            Set
                Me("userResponse") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property validTill() As Global.System.String
            Get
                Return CType(Me("validTill"),Global.System.String)
            End Get
            Set
                Me("validTill") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property year() As Global.System.String
            Get
                Return CType(Me("year"),Global.System.String)
            End Get
            Set
                Me("year") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://downloads.example/Ixralia_Typing_Updates/windows10/Ixralia_Typing.exe")>  _
        Public ReadOnly Property updateExeUrl() As Global.System.String
            Get
                Return CType(Me("updateExeUrl"),Global.System.String)
            End Get
        End Property
        
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Chrome.My.MySettings
            Get
                Return Global.Chrome.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
