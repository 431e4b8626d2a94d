'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Partial Friend Class RS_SwitchLanguage
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SyriLix.RS_SwitchLanguage", GetType(RS_SwitchLanguage).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Friend Shared ReadOnly Property [___]() As String
        Get
            Return ResourceManager.GetString("> <", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _______________________________() As String
        Get
            Return ResourceManager.GetString("_______________________________", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property [___1]() As String
        Get
            Return ResourceManager.GetString("> <1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _0_01_0_10CT() As String
        Get
            Return ResourceManager.GetString("0.01-0.10CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _0_10_0_20CT() As String
        Get
            Return ResourceManager.GetString("0.10-0.20CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _0_11_0_19CT() As String
        Get
            Return ResourceManager.GetString("0.11-0.19CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _0_20_0_29CT() As String
        Get
            Return ResourceManager.GetString("0.20-0.29CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _0_21_0_49CT() As String
        Get
            Return ResourceManager.GetString("0.21-0.49CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _0_30_0_39CT() As String
        Get
            Return ResourceManager.GetString("0.30-0.39CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _0_40_0_49CT() As String
        Get
            Return ResourceManager.GetString("0.40-0.49CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _0_5_0_69CT() As String
        Get
            Return ResourceManager.GetString("0.5-0.69CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _0_50_0_99CT() As String
        Get
            Return ResourceManager.GetString("0.50-0.99CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _0_7_0_89CT() As String
        Get
            Return ResourceManager.GetString("0.7-0.89CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _0_90_0_99CT() As String
        Get
            Return ResourceManager.GetString("0.90-0.99CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _01() As String
        Get
            Return ResourceManager.GetString(">01", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _1_0_1_20CT() As String
        Get
            Return ResourceManager.GetString("1.0-1.20CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _1_0_1_49CT() As String
        Get
            Return ResourceManager.GetString("1.0-1.49CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _1_21_1_49CT() As String
        Get
            Return ResourceManager.GetString("1.21-1.49CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _1_5_1_99CT() As String
        Get
            Return ResourceManager.GetString("1.5-1.99CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _1_50_1_79CT() As String
        Get
            Return ResourceManager.GetString("1.50-1.79CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _1_80_1_99CT() As String
        Get
            Return ResourceManager.GetString("1.80-1.99CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _10() As String
        Get
            Return ResourceManager.GetString("10", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _100_() As String
        Get
            Return ResourceManager.GetString("100%", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _100_1() As String
        Get
            Return ResourceManager.GetString("100%1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _10K() As String
        Get
            Return ResourceManager.GetString("10K", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _11() As String
        Get
            Return ResourceManager.GetString("11", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _12() As String
        Get
            Return ResourceManager.GetString("12", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _14CTWHITEGOLD() As String
        Get
            Return ResourceManager.GetString("14CTWHITEGOLD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _14CTYELLOWGOLD() As String
        Get
            Return ResourceManager.GetString("14CTYELLOWGOLD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _14K() As String
        Get
            Return ResourceManager.GetString("14K", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _14K_DFLT585_() As String
        Get
            Return ResourceManager.GetString("14K(DFLT585)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _16K() As String
        Get
            Return ResourceManager.GetString("16K", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _17K() As String
        Get
            Return ResourceManager.GetString("17K", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _18CTPINK_ROSEGOLD() As String
        Get
            Return ResourceManager.GetString("18CTPINK/ROSEGOLD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _18CTWHITEGOLD() As String
        Get
            Return ResourceManager.GetString("18CTWHITEGOLD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _18CTYELLOWGOLD() As String
        Get
            Return ResourceManager.GetString("18CTYELLOWGOLD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _18K() As String
        Get
            Return ResourceManager.GetString("18K", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _18K_DFLT750_() As String
        Get
            Return ResourceManager.GetString("18K(DFLT750)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _18K_G_() As String
        Get
            Return ResourceManager.GetString("18K(G)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _18KBALANCE() As String
        Get
            Return ResourceManager.GetString("18KBALANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _2_0_2_49CT() As String
        Get
            Return ResourceManager.GetString("2.0-2.49CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _2_0_2_99CT() As String
        Get
            Return ResourceManager.GetString("2.0-2.99CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _2_0CTANDABOVE() As String
        Get
            Return ResourceManager.GetString("2.0CTANDABOVE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _2_5_2_99CT() As String
        Get
            Return ResourceManager.GetString("2.5-2.99CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _21K() As String
        Get
            Return ResourceManager.GetString("21K", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _21K_DFLT875_() As String
        Get
            Return ResourceManager.GetString("21K(DFLT875)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _22K() As String
        Get
            Return ResourceManager.GetString("22K", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _22K_DFLT917_() As String
        Get
            Return ResourceManager.GetString("22K(DFLT917)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _24K() As String
        Get
            Return ResourceManager.GetString("24K", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _24K_DFLT999_99_() As String
        Get
            Return ResourceManager.GetString("24K(DFLT999.99)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _24K_G_() As String
        Get
            Return ResourceManager.GetString("24K(G)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _2NDCURR() As String
        Get
            Return ResourceManager.GetString("2NDCURR", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _3_0_3_49CT() As String
        Get
            Return ResourceManager.GetString("3.0-3.49CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _3_50_3_99CT() As String
        Get
            Return ResourceManager.GetString("3.50-3.99CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _360DEGREESCUSTOMERFEATURE() As String
        Get
            Return ResourceManager.GetString("360DEGREESCUSTOMERFEATURE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _4() As String
        Get
            Return ResourceManager.GetString("4", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _4_0CT_() As String
        Get
            Return ResourceManager.GetString("4.0CT+", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _5() As String
        Get
            Return ResourceManager.GetString("5", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _6() As String
        Get
            Return ResourceManager.GetString("6", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _7() As String
        Get
            Return ResourceManager.GetString("7", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _8() As String
        Get
            Return ResourceManager.GetString("8", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _8K() As String
        Get
            Return ResourceManager.GetString("8K", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _9() As String
        Get
            Return ResourceManager.GetString("9", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _995() As String
        Get
            Return ResourceManager.GetString("995", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _995BALANCE() As String
        Get
            Return ResourceManager.GetString("995BALANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _995COSTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("995COSTISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _9CTPINK_ROSEGOLD() As String
        Get
            Return ResourceManager.GetString("9CTPINK/ROSEGOLD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _9CTWHITEGOLD() As String
        Get
            Return ResourceManager.GetString("9CTWHITEGOLD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _9CTYELLOWGOLD() As String
        Get
            Return ResourceManager.GetString("9CTYELLOWGOLD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _9K() As String
        Get
            Return ResourceManager.GetString("9K", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _9K_DFLT375_() As String
        Get
            Return ResourceManager.GetString("9K(DFLT375)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _BARTENDERMESSAGES_() As String
        Get
            Return ResourceManager.GetString("&BARTENDERMESSAGES:", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _BUYINGFROMCLIENTS_() As String
        Get
            Return ResourceManager.GetString("(BUYINGFROMCLIENTS)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _BYVAL() As String
        Get
            Return ResourceManager.GetString("BYVAL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _CLICKROWTOSELECT() As String
        Get
            Return ResourceManager.GetString("*CLICKROWTOSELECT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _CLIENTNAME_() As String
        Get
            Return ResourceManager.GetString("+CLIENTNAME+", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _DATE() As String
        Get
            Return ResourceManager.GetString("DATE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _DOUBLECLICKROWTOOPEN() As String
        Get
            Return ResourceManager.GetString("*DOUBLECLICKROWTOOPEN", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _ERROR() As String
        Get
            Return ResourceManager.GetString("ERROR", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _EXIT() As String
        Get
            Return ResourceManager.GetString("EXIT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _IFITEM_SCOSTWASDEFINEDINGIVINGPROCESSITWILLBERETRIEVEDAUTOMATICALLY() As String
        Get
            Return ResourceManager.GetString("*IFITEM'SCOSTWASDEFINEDINGIVINGPROCESSITWILLBERETRIEVEDAUTOMATI"& _ 
                    "CALLY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _IN() As String
        Get
            Return ResourceManager.GetString("IN", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _INC() As String
        Get
            Return ResourceManager.GetString("%INC", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _ITEMS() As String
        Get
            Return ResourceManager.GetString("#ITEMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _JOBSTATUS_() As String
        Get
            Return ResourceManager.GetString("&JOBSTATUS:", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _LABELFORMAT_() As String
        Get
            Return ResourceManager.GetString("&LABELFORMAT:", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _MANDATORYFIELDS() As String
        Get
            Return ResourceManager.GetString("*MANDATORYFIELDS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _MARGINPROFIT() As String
        Get
            Return ResourceManager.GetString("%MARGINPROFIT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _MONTHS() As String
        Get
            Return ResourceManager.GetString("#MONTHS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _NEW() As String
        Get
            Return ResourceManager.GetString("NEW", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _OK() As String
        Get
            Return ResourceManager.GetString("&OK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _OPEN___() As String
        Get
            Return ResourceManager.GetString("&OPEN...", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _OPTION() As String
        Get
            Return ResourceManager.GetString("OPTION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _OR() As String
        Get
            Return ResourceManager.GetString("OR", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _PCS() As String
        Get
            Return ResourceManager.GetString("#PCS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _PRICECHANGE() As String
        Get
            Return ResourceManager.GetString("%PRICECHANGE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _PRINTER_() As String
        Get
            Return ResourceManager.GetString("&PRINTER:", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _RETURN() As String
        Get
            Return ResourceManager.GetString("RETURN", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _SLAVALUESAREINDAYS() As String
        Get
            Return ResourceManager.GetString("*SLAVALUESAREINDAYS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _ST_CS_() As String
        Get
            Return ResourceManager.GetString("#ST(CS)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _ST_MD_() As String
        Get
            Return ResourceManager.GetString("#ST(MD)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _ST_OD_() As String
        Get
            Return ResourceManager.GetString("#ST(OD)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _STNS() As String
        Get
            Return ResourceManager.GetString("#STNS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _STONE() As String
        Get
            Return ResourceManager.GetString("#STONE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _STONEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("#STONEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _STONES() As String
        Get
            Return ResourceManager.GetString("#STONES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _STONES1() As String
        Get
            Return ResourceManager.GetString("#STONES1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _STOP() As String
        Get
            Return ResourceManager.GetString("STOP", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _STPART1() As String
        Get
            Return ResourceManager.GetString("#STPART1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _STPART2() As String
        Get
            Return ResourceManager.GetString("#STPART2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _STPART3() As String
        Get
            Return ResourceManager.GetString("#STPART3", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _String() As String
        Get
            Return ResourceManager.GetString("String", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _TO() As String
        Get
            Return ResourceManager.GetString("TO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _TOMAINTAINDEFAULTVALUE_LEAVETHEFIELDEMPTY() As String
        Get
            Return ResourceManager.GetString("*TOMAINTAINDEFAULTVALUE-LEAVETHEFIELDEMPTY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ABBREVIATION() As String
        Get
            Return ResourceManager.GetString("ABBREVIATION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ABOUT() As String
        Get
            Return ResourceManager.GetString("ABOUT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCESSCARD() As String
        Get
            Return ResourceManager.GetString("ACCESSCARD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCESSISALLOWEDFORMANAGERSONLY() As String
        Get
            Return ResourceManager.GetString("ACCESSISALLOWEDFORMANAGERSONLY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCESSORIES() As String
        Get
            Return ResourceManager.GetString("ACCESSORIES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCESSRIGHT() As String
        Get
            Return ResourceManager.GetString("ACCESSRIGHT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCESSRIGHTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ACCESSRIGHTISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNT() As String
        Get
            Return ResourceManager.GetString("ACCOUNT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNT995BALANCE() As String
        Get
            Return ResourceManager.GetString("ACCOUNT995BALANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTALREADYEXISTS() As String
        Get
            Return ResourceManager.GetString("ACCOUNTALREADYEXISTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTBALANCE() As String
        Get
            Return ResourceManager.GetString("ACCOUNTBALANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTBALANCE_() As String
        Get
            Return ResourceManager.GetString("ACCOUNTBALANCE:", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTBALANCE_1() As String
        Get
            Return ResourceManager.GetString("ACCOUNTBALANCE:1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTBALANCE_2() As String
        Get
            Return ResourceManager.GetString("ACCOUNTBALANCE:2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTBALANCEGOLD() As String
        Get
            Return ResourceManager.GetString("ACCOUNTBALANCEGOLD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTFILTER() As String
        Get
            Return ResourceManager.GetString("ACCOUNTFILTER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTID() As String
        Get
            Return ResourceManager.GetString("ACCOUNTID", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ACCOUNTISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTNAME() As String
        Get
            Return ResourceManager.GetString("ACCOUNTNAME", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTNAMEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ACCOUNTNAMEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTS() As String
        Get
            Return ResourceManager.GetString("ACCOUNTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTSELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ACCOUNTSELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTSMENU() As String
        Get
            Return ResourceManager.GetString("ACCOUNTSMENU", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTSSCANONLY() As String
        Get
            Return ResourceManager.GetString("ACCOUNTSSCANONLY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTSSCANONLY1() As String
        Get
            Return ResourceManager.GetString("ACCOUNTSSCANONLY1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTSSCANONLY2() As String
        Get
            Return ResourceManager.GetString("ACCOUNTSSCANONLY2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTSSTATEMENT() As String
        Get
            Return ResourceManager.GetString("ACCOUNTSSTATEMENT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTSUCCESSFULLYDELETED() As String
        Get
            Return ResourceManager.GetString("ACCOUNTSUCCESSFULLYDELETED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTSUCCESSFULLYSAVED() As String
        Get
            Return ResourceManager.GetString("ACCOUNTSUCCESSFULLYSAVED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACCOUNTSUCCESSFULLYUPDATED() As String
        Get
            Return ResourceManager.GetString("ACCOUNTSUCCESSFULLYUPDATED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACTIVATE_RENEWLICENSE() As String
        Get
            Return ResourceManager.GetString("ACTIVATE/RENEWLICENSE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACTIVATE_RENEWLICENSE1() As String
        Get
            Return ResourceManager.GetString("ACTIVATE/RENEWLICENSE1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACTIVATE_RENEWLICENSE2() As String
        Get
            Return ResourceManager.GetString("ACTIVATE/RENEWLICENSE2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACTIVATECOUNTER() As String
        Get
            Return ResourceManager.GetString("ACTIVATECOUNTER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACTIVATECOUNTER1() As String
        Get
            Return ResourceManager.GetString("ACTIVATECOUNTER1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACTIVATECOUNTER2() As String
        Get
            Return ResourceManager.GetString("ACTIVATECOUNTER2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ACTIVEDATE() As String
        Get
            Return ResourceManager.GetString("ACTIVEDATE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADD() As String
        Get
            Return ResourceManager.GetString("ADD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDCOSTTOSUPPLIER() As String
        Get
            Return ResourceManager.GetString("ADDCOSTTOSUPPLIER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDFINGERPRINTHERE() As String
        Get
            Return ResourceManager.GetString("ADDFINGERPRINTHERE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDFINGERPRINTPRESSHERE() As String
        Get
            Return ResourceManager.GetString("ADDFINGERPRINTPRESSHERE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDGOLDTOFUNDS() As String
        Get
            Return ResourceManager.GetString("ADDGOLDTOFUNDS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDQTY() As String
        Get
            Return ResourceManager.GetString("ADDQTY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDRATE() As String
        Get
            Return ResourceManager.GetString("ADDRATE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDREMARK() As String
        Get
            Return ResourceManager.GetString("ADDREMARK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDREMARKS() As String
        Get
            Return ResourceManager.GetString("ADDREMARKS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDRESS() As String
        Get
            Return ResourceManager.GetString("ADDRESS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDRESSLINE1() As String
        Get
            Return ResourceManager.GetString("ADDRESSLINE1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDTOEXISTINGBARCODE() As String
        Get
            Return ResourceManager.GetString("ADDTOEXISTINGBARCODE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADDTOLIST() As String
        Get
            Return ResourceManager.GetString("ADDTOLIST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("ADJUSTEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENT_CANCEL_RV_PV_GOLDPURCHASE_() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENT-CANCEL(RV/PV/GOLDPURCHASE)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTAMOUNT() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTAMOUNT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTAMOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTAMOUNTISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTDATE() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTDATE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTFLAG() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTFLAG", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTNOTEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTNOTEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTNOTES() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTNOTES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTOPTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTOPTIONISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTREASON() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTREASON", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTREASONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTREASONISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTREMARKS() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTREMARKS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTS() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTSAVEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTSAVEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTSREPORT() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTSREPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTTYPE() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTTYPE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADJUSTMENTTYPESHOULDBESELECTED() As String
        Get
            Return ResourceManager.GetString("ADJUSTMENTTYPESHOULDBESELECTED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADMINACCESS() As String
        Get
            Return ResourceManager.GetString("ADMINACCESS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADMINKEY() As String
        Get
            Return ResourceManager.GetString("ADMINKEY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADMINLAYOUTCUSTOMIZATION() As String
        Get
            Return ResourceManager.GetString("ADMINLAYOUTCUSTOMIZATION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ADMINPORTAL() As String
        Get
            Return ResourceManager.GetString("ADMINPORTAL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property AFTERDIV_EXPENSESSALESREVENUE() As String
        Get
            Return ResourceManager.GetString("AFTERDIV/EXPENSESSALESREVENUE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property AFTERDIVSALESREVENUE() As String
        Get
            Return ResourceManager.GetString("AFTERDIVSALESREVENUE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property AFTERLOSS() As String
        Get
            Return ResourceManager.GetString("AFTERLOSS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALL() As String
        Get
            Return ResourceManager.GetString("ALL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLBARCODESADDTOTHELISTWILLNOTBEVALIDATEDFORQTYATSALESORDER() As String
        Get
            Return ResourceManager.GetString("ALLBARCODESADDTOTHELISTWILLNOTBEVALIDATEDFORQTYATSALESORDER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLCLIENTSSTATEMENT() As String
        Get
            Return ResourceManager.GetString("ALLCLIENTSSTATEMENT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLCONSIGNMENTORDERSMUSTBECLOSEDBEFOREENDINGTHEDAY() As String
        Get
            Return ResourceManager.GetString("ALLCONSIGNMENTORDERSMUSTBECLOSEDBEFOREENDINGTHEDAY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLDATES() As String
        Get
            Return ResourceManager.GetString("ALLDATES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLEXSERVICES() As String
        Get
            Return ResourceManager.GetString("ALLEXSERVICES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLFINISHED() As String
        Get
            Return ResourceManager.GetString("ALLFINISHED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLIGNCOST__SELLINGPRICESTOOUNCE() As String
        Get
            Return ResourceManager.GetString("ALLIGNCOST&&SELLINGPRICESTOOUNCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLIGNCOSTPRICEONLYTOOUNCE() As String
        Get
            Return ResourceManager.GetString("ALLIGNCOSTPRICEONLYTOOUNCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLIGNCOSTSTOOUNCE() As String
        Get
            Return ResourceManager.GetString("ALLIGNCOSTSTOOUNCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLIGNPRICESTOOUNCE() As String
        Get
            Return ResourceManager.GetString("ALLIGNPRICESTOOUNCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLINVENTORYITEMS() As String
        Get
            Return ResourceManager.GetString("ALLINVENTORYITEMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLITEMSSUCCESSFULLRECEIVED() As String
        Get
            Return ResourceManager.GetString("ALLITEMSSUCCESSFULLRECEIVED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLJOBS() As String
        Get
            Return ResourceManager.GetString("ALLJOBS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLORDERSMUSTBECLOSED_ANDSETTLEDTOENDTHESHIFT() As String
        Get
            Return ResourceManager.GetString("ALLORDERSMUSTBECLOSED,ANDSETTLEDTOENDTHESHIFT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLOW_ZERO_GOLD_PRDUCTION() As String
        Get
            Return ResourceManager.GetString("ALLOW_ZERO_GOLD_PRDUCTION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLOWED_FLAT_DISCOUNT_SALES_ORDER_GOLDSETTO() As String
        Get
            Return ResourceManager.GetString("ALLOWED_FLAT_DISCOUNT_SALES_ORDER_GOLDSETTO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLOWEDDISCOUNT() As String
        Get
            Return ResourceManager.GetString("ALLOWEDDISCOUNT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLOYPRICE() As String
        Get
            Return ResourceManager.GetString("ALLOYPRICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ALLOYPRICE1() As String
        Get
            Return ResourceManager.GetString("ALLOYPRICE1", resourceCulture)
        End Get
    End Property
    
End Class
