Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property


        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayFirstTimeStartMessage() As Boolean
            Get
                Return CType(Me("DisplayFirstTimeStartMessage"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayFirstTimeStartMessage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayRuntimeMessage() As Boolean
            Get
                Return CType(Me("DisplayRuntimeMessage"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayRuntimeMessage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property TotalRuns() As Integer
            Get
                Return CType(Me("TotalRuns"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TotalRuns") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayAddTowerInformation() As Boolean
            Get
                Return CType(Me("DisplayAddTowerInformation"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayAddTowerInformation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplaySaveFileInformation() As Boolean
            Get
                Return CType(Me("DisplaySaveFileInformation"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplaySaveFileInformation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayResultsCopiedToTheClipboardForFuelCalc() As Boolean
            Get
                Return CType(Me("DisplayResultsCopiedToTheClipboardForFuelCalc"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayResultsCopiedToTheClipboardForFuelCalc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayResultsCopiedToTheClipboardForFuelSupply() As Boolean
            Get
                Return CType(Me("DisplayResultsCopiedToTheClipboardForFuelSupply"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayResultsCopiedToTheClipboardForFuelSupply") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayResultsCopiedToTheClipboardForExport() As Boolean
            Get
                Return CType(Me("DisplayResultsCopiedToTheClipboardForExport"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayResultsCopiedToTheClipboardForExport") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayAfterDownloadMessage() As Boolean
            Get
                Return CType(Me("DisplayAfterDownloadMessage"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayAfterDownloadMessage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayTowerAPIIntro() As Boolean
            Get
                Return CType(Me("DisplayTowerAPIIntro"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayTowerAPIIntro") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property IgnoreCharters() As Boolean
            Get
                Return CType(Me("IgnoreCharters"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IgnoreCharters") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SavePrices() As Boolean
            Get
                Return CType(Me("SavePrices"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SavePrices") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property EUPrice() As Integer
            Get
                Return CType(Me("EUPrice"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("EUPrice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property OPrice() As Integer
            Get
                Return CType(Me("OPrice"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OPrice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property MPPrice() As Integer
            Get
                Return CType(Me("MPPrice"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("MPPrice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property CPrice() As Integer
            Get
                Return CType(Me("CPrice"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CPrice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property RPrice() As Integer
            Get
                Return CType(Me("RPrice"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RPrice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property IPrice() As Integer
            Get
                Return CType(Me("IPrice"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IPrice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property LOPrice() As Integer
            Get
                Return CType(Me("LOPrice"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("LOPrice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property HWPrice() As Integer
            Get
                Return CType(Me("HWPrice"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HWPrice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property CHPrice() As Integer
            Get
                Return CType(Me("CHPrice"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CHPrice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property SkinName() As String
            Get
                Return CType(Me("SkinName"), String)
            End Get
            Set(ByVal value As String)
                Me("SkinName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MasterUserID() As String
            Get
                Return CType(Me("MasterUserID"), String)
            End Get
            Set(ByVal value As String)
                Me("MasterUserID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MasterAPIKey() As String
            Get
                Return CType(Me("MasterAPIKey"), String)
            End Get
            Set(ByVal value As String)
                Me("MasterAPIKey") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property MasterCharacterID() As String
            Get
                Return CType(Me("MasterCharacterID"), String)
            End Get
            Set(ByVal value As String)
                Me("MasterCharacterID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CorpName() As String
            Get
                Return CType(Me("CorpName"), String)
            End Get
            Set(ByVal value As String)
                Me("CorpName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CharacterName() As String
            Get
                Return CType(Me("CharacterName"), String)
            End Get
            Set(ByVal value As String)
                Me("CharacterName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ProxyConfig() As Integer
            Get
                Return CType(Me("ProxyConfig"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ProxyConfig") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property HTTPProxyName() As String
            Get
                Return CType(Me("HTTPProxyName"), String)
            End Get
            Set(ByVal value As String)
                Me("HTTPProxyName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property HTTPProxyPort() As Integer
            Get
                Return CType(Me("HTTPProxyPort"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HTTPProxyPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property HTTPProxyUser() As String
            Get
                Return CType(Me("HTTPProxyUser"), String)
            End Get
            Set(ByVal value As String)
                Me("HTTPProxyUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property HTTPProxyPassword() As String
            Get
                Return CType(Me("HTTPProxyPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("HTTPProxyPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("01/01/0001 00:00:00")> _
        Public Property LastAPICall() As Date
            Get
                Return CType(Me("LastAPICall"), Date)
            End Get
            Set(ByVal value As Date)
                Me("LastAPICall") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property HighScore() As Integer
            Get
                Return CType(Me("HighScore"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HighScore") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.MyPOS.My.MySettings
            Get
                Return Global.MyPOS.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
