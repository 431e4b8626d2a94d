Option Strict On
Option Explicit On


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
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Company() As String
            Get
                Return CType(Me("Company"),String)
            End Get
            Set
                Me("Company") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OSuser() As String
            Get
                Return CType(Me("OSuser"),String)
            End Get
            Set
                Me("OSuser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OSDate() As String
            Get
                Return CType(Me("OSDate"),String)
            End Get
            Set
                Me("OSDate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Updatebit() As String
            Get
                Return CType(Me("Updatebit"),String)
            End Get
            Set
                Me("Updatebit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dbserver() As String
            Get
                Return CType(Me("dbserver"),String)
            End Get
            Set
                Me("dbserver") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Username() As String
            Get
                Return CType(Me("Username"),String)
            End Get
            Set
                Me("Username") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Password() As String
            Get
                Return CType(Me("Password"),String)
            End Get
            Set
                Me("Password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OSAUTH() As String
            Get
                Return CType(Me("OSAUTH"),String)
            End Get
            Set
                Me("OSAUTH") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OSPSW() As String
            Get
                Return CType(Me("OSPSW"),String)
            End Get
            Set
                Me("OSPSW") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OSWGT() As String
            Get
                Return CType(Me("OSWGT"),String)
            End Get
            Set
                Me("OSWGT") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TARGET() As String
            Get
                Return CType(Me("TARGET"),String)
            End Get
            Set
                Me("TARGET") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TARGET_GOLD() As String
            Get
                Return CType(Me("TARGET_GOLD"),String)
            End Get
            Set
                Me("TARGET_GOLD") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OSNOTE() As String
            Get
                Return CType(Me("OSNOTE"),String)
            End Get
            Set
                Me("OSNOTE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OSWGT2() As String
            Get
                Return CType(Me("OSWGT2"),String)
            End Get
            Set
                Me("OSWGT2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OSLABOR() As String
            Get
                Return CType(Me("OSLABOR"),String)
            End Get
            Set
                Me("OSLABOR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OSSS() As String
            Get
                Return CType(Me("OSSS"),String)
            End Get
            Set
                Me("OSSS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OCSWGT() As String
            Get
                Return CType(Me("OCSWGT"),String)
            End Get
            Set
                Me("OCSWGT") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OCSLABOR() As String
            Get
                Return CType(Me("OCSLABOR"),String)
            End Get
            Set
                Me("OCSLABOR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OCSSS() As String
            Get
                Return CType(Me("OCSSS"),String)
            End Get
            Set
                Me("OCSSS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSGPRICE() As String
            Get
                Return CType(Me("MSGPRICE"),String)
            End Get
            Set
                Me("MSGPRICE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSG1() As String
            Get
                Return CType(Me("MSG1"),String)
            End Get
            Set
                Me("MSG1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSG2() As String
            Get
                Return CType(Me("MSG2"),String)
            End Get
            Set
                Me("MSG2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSG3() As String
            Get
                Return CType(Me("MSG3"),String)
            End Get
            Set
                Me("MSG3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSG4() As String
            Get
                Return CType(Me("MSG4"),String)
            End Get
            Set
                Me("MSG4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSG5() As String
            Get
                Return CType(Me("MSG5"),String)
            End Get
            Set
                Me("MSG5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSG6() As String
            Get
                Return CType(Me("MSG6"),String)
            End Get
            Set
                Me("MSG6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Currencyflag() As String
            Get
                Return CType(Me("Currencyflag"),String)
            End Get
            Set
                Me("Currencyflag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Voucherflag() As String
            Get
                Return CType(Me("Voucherflag"),String)
            End Get
            Set
                Me("Voucherflag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property checkrate() As String
            Get
                Return CType(Me("checkrate"),String)
            End Get
            Set
                Me("checkrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Logo() As String
            Get
                Return CType(Me("Logo"),String)
            End Get
            Set
                Me("Logo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mofa() As String
            Get
                Return CType(Me("mofa"),String)
            End Get
            Set
                Me("mofa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RatePos() As String
            Get
                Return CType(Me("RatePos"),String)
            End Get
            Set
                Me("RatePos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Logo_Big() As String
            Get
                Return CType(Me("Logo_Big"),String)
            End Get
            Set
                Me("Logo_Big") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSG18K() As String
            Get
                Return CType(Me("MSG18K"),String)
            End Get
            Set
                Me("MSG18K") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSG2XX() As String
            Get
                Return CType(Me("MSG2XX"),String)
            End Get
            Set
                Me("MSG2XX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROUND() As String
            Get
                Return CType(Me("ROUND"),String)
            End Get
            Set
                Me("ROUND") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROUND2() As String
            Get
                Return CType(Me("ROUND2"),String)
            End Get
            Set
                Me("ROUND2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SaveHistory() As String
            Get
                Return CType(Me("SaveHistory"),String)
            End Get
            Set
                Me("SaveHistory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DashBoard() As String
            Get
                Return CType(Me("DashBoard"),String)
            End Get
            Set
                Me("DashBoard") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property POS_Mode() As String
            Get
                Return CType(Me("POS_Mode"),String)
            End Get
            Set
                Me("POS_Mode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Color_Theme() As String
            Get
                Return CType(Me("Color_Theme"),String)
            End Get
            Set
                Me("Color_Theme") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Security_Login() As String
            Get
                Return CType(Me("Security_Login"),String)
            End Get
            Set
                Me("Security_Login") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Security_Logout() As String
            Get
                Return CType(Me("Security_Logout"),String)
            End Get
            Set
                Me("Security_Logout") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SecurityModule() As String
            Get
                Return CType(Me("SecurityModule"),String)
            End Get
            Set
                Me("SecurityModule") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Security_Logout_Assets() As String
            Get
                Return CType(Me("Security_Logout_Assets"),String)
            End Get
            Set
                Me("Security_Logout_Assets") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pagesize() As String
            Get
                Return CType(Me("pagesize"),String)
            End Get
            Set
                Me("pagesize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Footer() As String
            Get
                Return CType(Me("Footer"),String)
            End Get
            Set
                Me("Footer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BarcodeWidth() As String
            Get
                Return CType(Me("BarcodeWidth"),String)
            End Get
            Set
                Me("BarcodeWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BarcodeHeight() As String
            Get
                Return CType(Me("BarcodeHeight"),String)
            End Get
            Set
                Me("BarcodeHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrintAllImages() As String
            Get
                Return CType(Me("PrintAllImages"),String)
            End Get
            Set
                Me("PrintAllImages") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mobileweb() As String
            Get
                Return CType(Me("mobileweb"),String)
            End Get
            Set
                Me("mobileweb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CostColumn() As String
            Get
                Return CType(Me("CostColumn"),String)
            End Get
            Set
                Me("CostColumn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Alternate_Bar_Color() As String
            Get
                Return CType(Me("Alternate_Bar_Color"),String)
            End Get
            Set
                Me("Alternate_Bar_Color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrinterName() As String
            Get
                Return CType(Me("PrinterName"),String)
            End Get
            Set
                Me("PrinterName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BasketItems() As String
            Get
                Return CType(Me("BasketItems"),String)
            End Get
            Set
                Me("BasketItems") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WebFrontPage() As String
            Get
                Return CType(Me("WebFrontPage"),String)
            End Get
            Set
                Me("WebFrontPage") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WebServer() As String
            Get
                Return CType(Me("WebServer"),String)
            End Get
            Set
                Me("WebServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property POSON() As String
            Get
                Return CType(Me("POSON"),String)
            End Get
            Set
                Me("POSON") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HasShared() As String
            Get
                Return CType(Me("HasShared"),String)
            End Get
            Set
                Me("HasShared") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SharedFolder() As String
            Get
                Return CType(Me("SharedFolder"),String)
            End Get
            Set
                Me("SharedFolder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FolderPicturesPath() As String
            Get
                Return CType(Me("FolderPicturesPath"),String)
            End Get
            Set
                Me("FolderPicturesPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyCop() As Boolean
            Get
                Return CType(Me("MyCop"),Boolean)
            End Get
            Set
                Me("MyCop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyDiamond() As Boolean
            Get
                Return CType(Me("MyDiamond"),Boolean)
            End Get
            Set
                Me("MyDiamond") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BarcodeOwner() As String
            Get
                Return CType(Me("BarcodeOwner"),String)
            End Get
            Set
                Me("BarcodeOwner") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Barcodeflag() As String
            Get
                Return CType(Me("Barcodeflag"),String)
            End Get
            Set
                Me("Barcodeflag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ButtonPic() As String
            Get
                Return CType(Me("ButtonPic"),String)
            End Get
            Set
                Me("ButtonPic") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imagepath() As String
            Get
                Return CType(Me("imagepath"),String)
            End Get
            Set
                Me("imagepath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disable_Zebra() As String
            Get
                Return CType(Me("Disable_Zebra"),String)
            End Get
            Set
                Me("Disable_Zebra") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                Return CType(Me("Model"),String)
            End Get
            Set
                Me("Model") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FromEmailAddress() As String
            Get
                Return CType(Me("FromEmailAddress"),String)
            End Get
            Set
                Me("FromEmailAddress") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SendOnSold() As String
            Get
                Return CType(Me("SendOnSold"),String)
            End Get
            Set
                Me("SendOnSold") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INVScope() As String
            Get
                Return CType(Me("INVScope"),String)
            End Get
            Set
                Me("INVScope") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DigiCons() As Boolean
            Get
                Return CType(Me("DigiCons"),Boolean)
            End Get
            Set
                Me("DigiCons") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EWASTE() As Boolean
            Get
                Return CType(Me("EWASTE"),Boolean)
            End Get
            Set
                Me("EWASTE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EXPIRATION() As Boolean
            Get
                Return CType(Me("EXPIRATION"),Boolean)
            End Get
            Set
                Me("EXPIRATION") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SuperMaster() As Boolean
            Get
                Return CType(Me("SuperMaster"),Boolean)
            End Get
            Set
                Me("SuperMaster") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BarcodeB() As Boolean
            Get
                Return CType(Me("BarcodeB"),Boolean)
            End Get
            Set
                Me("BarcodeB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvType1() As Boolean
            Get
                Return CType(Me("InvType1"),Boolean)
            End Get
            Set
                Me("InvType1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvType2() As Boolean
            Get
                Return CType(Me("InvType2"),Boolean)
            End Get
            Set
                Me("InvType2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvType3() As Boolean
            Get
                Return CType(Me("InvType3"),Boolean)
            End Get
            Set
                Me("InvType3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvType4() As Boolean
            Get
                Return CType(Me("InvType4"),Boolean)
            End Get
            Set
                Me("InvType4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SEOName() As String
            Get
                Return CType(Me("SEOName"),String)
            End Get
            Set
                Me("SEOName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSG2XX_Copy() As String
            Get
                Return CType(Me("MSG2XX_Copy"),String)
            End Get
            Set
                Me("MSG2XX_Copy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSG2XX_Copy1() As String
            Get
                Return CType(Me("MSG2XX_Copy1"),String)
            End Get
            Set
                Me("MSG2XX_Copy1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MSG2XX_Copy2() As String
            Get
                Return CType(Me("MSG2XX_Copy2"),String)
            End Get
            Set
                Me("MSG2XX_Copy2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GoldRound() As String
            Get
                Return CType(Me("GoldRound"),String)
            End Get
            Set
                Me("GoldRound") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountFormat() As String
            Get
                Return CType(Me("AccountFormat"),String)
            End Get
            Set
                Me("AccountFormat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property History() As String
            Get
                Return CType(Me("History"),String)
            End Get
            Set
                Me("History") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImageWithDrop() As String
            Get
                Return CType(Me("ImageWithDrop"),String)
            End Get
            Set
                Me("ImageWithDrop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GoldAccountCurrencies() As String
            Get
                Return CType(Me("GoldAccountCurrencies"),String)
            End Get
            Set
                Me("GoldAccountCurrencies") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SpecsFlag() As String
            Get
                Return CType(Me("SpecsFlag"),String)
            End Get
            Set
                Me("SpecsFlag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Zebra_Print_All() As Boolean
            Get
                Return CType(Me("Zebra_Print_All"),Boolean)
            End Get
            Set
                Me("Zebra_Print_All") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property POS_Flag() As String
            Get
                Return CType(Me("POS_Flag"),String)
            End Get
            Set
                Me("POS_Flag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmailSmtp() As String
            Get
                Return CType(Me("EmailSmtp"),String)
            End Get
            Set
                Me("EmailSmtp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmailPort() As String
            Get
                Return CType(Me("EmailPort"),String)
            End Get
            Set
                Me("EmailPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiamondV2flag() As String
            Get
                Return CType(Me("DiamondV2flag"),String)
            End Get
            Set
                Me("DiamondV2flag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GoldAccount_Consignment() As Boolean
            Get
                Return CType(Me("GoldAccount_Consignment"),Boolean)
            End Get
            Set
                Me("GoldAccount_Consignment") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image_Size_Image_Popup_Window() As String
            Get
                Return CType(Me("Image_Size_Image_Popup_Window"),String)
            End Get
            Set
                Me("Image_Size_Image_Popup_Window") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property POS_Silent_Mode() As Boolean
            Get
                Return CType(Me("POS_Silent_Mode"),Boolean)
            End Get
            Set
                Me("POS_Silent_Mode") = value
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
        Friend ReadOnly Property Settings() As Global.SyriLix.My.MySettings
            Get
                Return Global.SyriLix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
