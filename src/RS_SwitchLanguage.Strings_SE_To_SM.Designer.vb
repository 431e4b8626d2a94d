Partial Friend Class RS_SwitchLanguage
    
    Friend Shared ReadOnly Property SELECTTEMPLATEORWRITEANEWTEMPLATENAMEANDCLICKONCREATETEMPLATE() As String
        Get
            Return ResourceManager.GetString("SELECTTEMPLATEORWRITEANEWTEMPLATENAMEANDCLICKONCREATETEMPLATE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTTHEADJUSTMENTTYPEFIRST() As String
        Get
            Return ResourceManager.GetString("SELECTTHEADJUSTMENTTYPEFIRST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTTHECHART1TYPEFIRST() As String
        Get
            Return ResourceManager.GetString("SELECTTHECHART1TYPEFIRST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTTHECHART2TYPEFIRST() As String
        Get
            Return ResourceManager.GetString("SELECTTHECHART2TYPEFIRST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTTHECHART3TYPEFIRST() As String
        Get
            Return ResourceManager.GetString("SELECTTHECHART3TYPEFIRST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTTHECHART4TYPEFIRST() As String
        Get
            Return ResourceManager.GetString("SELECTTHECHART4TYPEFIRST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTTHEITEMFIRST() As String
        Get
            Return ResourceManager.GetString("SELECTTHEITEMFIRST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTTHEITEMTOUPDATEAGAIN_() As String
        Get
            Return ResourceManager.GetString("SELECTTHEITEMTOUPDATEAGAIN!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTTHEROWTODELETETODELETE() As String
        Get
            Return ResourceManager.GetString("SELECTTHEROWTODELETETODELETE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTTHEROWTOPROCEED_() As String
        Get
            Return ResourceManager.GetString("SELECTTHEROWTOPROCEED!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTUSERNAME() As String
        Get
            Return ResourceManager.GetString("SELECTUSERNAME", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTYOURACCOUNTFIRST() As String
        Get
            Return ResourceManager.GetString("SELECTYOURACCOUNTFIRST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTYOURBARCODEAGAIN() As String
        Get
            Return ResourceManager.GetString("SELECTYOURBARCODEAGAIN", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTYOURBARCODEFIRST() As String
        Get
            Return ResourceManager.GetString("SELECTYOURBARCODEFIRST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTYOURCAM() As String
        Get
            Return ResourceManager.GetString("SELECTYOURCAM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTYOURCATEGORYANDBARCODEFIRST() As String
        Get
            Return ResourceManager.GetString("SELECTYOURCATEGORYANDBARCODEFIRST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTYOURCATEGORYFIRST() As String
        Get
            Return ResourceManager.GetString("SELECTYOURCATEGORYFIRST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTYOURCLIENT() As String
        Get
            Return ResourceManager.GetString("SELECTYOURCLIENT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELECTYOURWAREHOUSEFIRST_() As String
        Get
            Return ResourceManager.GetString("SELECTYOURWAREHOUSEFIRST!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLALLITEMS() As String
        Get
            Return ResourceManager.GetString("SELLALLITEMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLCERTIFIEDSTONESRAPNETPRICEISSETTO() As String
        Get
            Return ResourceManager.GetString("SELLCERTIFIEDSTONESRAPNETPRICEISSETTO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLING() As String
        Get
            Return ResourceManager.GetString("SELLING", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGAMT_CT() As String
        Get
            Return ResourceManager.GetString("SELLINGAMT/CT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGAMT_CT1() As String
        Get
            Return ResourceManager.GetString("SELLINGAMT/CT1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGCHARGE() As String
        Get
            Return ResourceManager.GetString("SELLINGCHARGE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGCHARGEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SELLINGCHARGEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGLABORPRICEUSD_GRAM() As String
        Get
            Return ResourceManager.GetString("SELLINGLABORPRICEUSD/GRAM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICE() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICE_() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICE%", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICE_COSTPRICEX() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICE COSTPRICEX", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICE_COSTPRICEX1() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICE COSTPRICEX1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICE_G() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICE/G", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICE_GRAM() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICE/GRAM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICE_PC() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICE/PC", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICECOSTPRICEX() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICECOSTPRICEX", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICEIS0_AREYOUSUREYOUWANTTOPROCEED_() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICEIS0,AREYOUSUREYOUWANTTOPROCEED?", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICEPERGRAMISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICEPERGRAMISMANDATORY!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICERANGE() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICERANGE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICERANGE1() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICERANGE1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLINGPRICERANGE2() As String
        Get
            Return ResourceManager.GetString("SELLINGPRICERANGE2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLITEM() As String
        Get
            Return ResourceManager.GetString("SELLITEM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SELLSTONEBYPIECE() As String
        Get
            Return ResourceManager.GetString("SELLSTONEBYPIECE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SEND_EMAIL_AUTO() As String
        Get
            Return ResourceManager.GetString("SEND_EMAIL_AUTO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SEND_SMS_AUTO() As String
        Get
            Return ResourceManager.GetString("SEND_SMS_AUTO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDALLPENDINGORDERS() As String
        Get
            Return ResourceManager.GetString("SENDALLPENDINGORDERS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDBACKTOSTOCK() As String
        Get
            Return ResourceManager.GetString("SENDBACKTOSTOCK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDBIRTHDAYSMS() As String
        Get
            Return ResourceManager.GetString("SENDBIRTHDAYSMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDBYEMAIL() As String
        Get
            Return ResourceManager.GetString("SENDBYEMAIL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDEMAIL() As String
        Get
            Return ResourceManager.GetString("SENDEMAIL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDEMAILAUTO() As String
        Get
            Return ResourceManager.GetString("SENDEMAILAUTO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDEMAILTOALL() As String
        Get
            Return ResourceManager.GetString("SENDEMAILTOALL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDERID() As String
        Get
            Return ResourceManager.GetString("SENDERID", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDERIDISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SENDERIDISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDITEM() As String
        Get
            Return ResourceManager.GetString("SENDITEM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDLOGFILETOSUPPORT() As String
        Get
            Return ResourceManager.GetString("SENDLOGFILETOSUPPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDORDER() As String
        Get
            Return ResourceManager.GetString("SENDORDER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDSINGLESMS() As String
        Get
            Return ResourceManager.GetString("SENDSINGLESMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDSMS() As String
        Get
            Return ResourceManager.GetString("SENDSMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDSMS1() As String
        Get
            Return ResourceManager.GetString("SENDSMS1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDSMSAUTO() As String
        Get
            Return ResourceManager.GetString("SENDSMSAUTO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDSMSFROMOTHERCONTACTS() As String
        Get
            Return ResourceManager.GetString("SENDSMSFROMOTHERCONTACTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDSMSSALESTEMPLATE() As String
        Get
            Return ResourceManager.GetString("SENDSMSSALESTEMPLATE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDSMSTOALLCLIENTS() As String
        Get
            Return ResourceManager.GetString("SENDSMSTOALLCLIENTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDTESTEMAIL() As String
        Get
            Return ResourceManager.GetString("SENDTESTEMAIL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDTOEMPLOYEE() As String
        Get
            Return ResourceManager.GetString("SENDTOEMPLOYEE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SENDTOPRODUCTION() As String
        Get
            Return ResourceManager.GetString("SENDTOPRODUCTION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERACH() As String
        Get
            Return ResourceManager.GetString("SERACH", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERACH1() As String
        Get
            Return ResourceManager.GetString("SERACH1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERACH2() As String
        Get
            Return ResourceManager.GetString("SERACH2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERIAL_() As String
        Get
            Return ResourceManager.GetString("SERIAL#", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERIALNUMBERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SERIALNUMBERISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVER() As String
        Get
            Return ResourceManager.GetString("SERVER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICE() As String
        Get
            Return ResourceManager.GetString("SERVICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICECOST() As String
        Get
            Return ResourceManager.GetString("SERVICECOST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICECOSTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SERVICECOSTISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICEMANAGEMENTMODULENAME() As String
        Get
            Return ResourceManager.GetString("SERVICEMANAGEMENTMODULENAME", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICEMODULE() As String
        Get
            Return ResourceManager.GetString("SERVICEMODULE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICEORDERS() As String
        Get
            Return ResourceManager.GetString("SERVICEORDERS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICEORDERSREPORT() As String
        Get
            Return ResourceManager.GetString("SERVICEORDERSREPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICEREPORTS() As String
        Get
            Return ResourceManager.GetString("SERVICEREPORTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICEREPORTS1() As String
        Get
            Return ResourceManager.GetString("SERVICEREPORTS1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICERETURNSREPORT() As String
        Get
            Return ResourceManager.GetString("SERVICERETURNSREPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICES() As String
        Get
            Return ResourceManager.GetString("SERVICES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICES_MODULE() As String
        Get
            Return ResourceManager.GetString("SERVICES_MODULE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICESELLING() As String
        Get
            Return ResourceManager.GetString("SERVICESELLING", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICESMODULE() As String
        Get
            Return ResourceManager.GetString("SERVICESMODULE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICETYPE() As String
        Get
            Return ResourceManager.GetString("SERVICETYPE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SERVICETYPEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SERVICETYPEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETCODE() As String
        Get
            Return ResourceManager.GetString("SETCODE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETDISC() As String
        Get
            Return ResourceManager.GetString("SETDISC", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETDISCOUNT() As String
        Get
            Return ResourceManager.GetString("SETDISCOUNT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETDISCOUNTSALESENABLED() As String
        Get
            Return ResourceManager.GetString("SETDISCOUNTSALESENABLED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETNAME() As String
        Get
            Return ResourceManager.GetString("SETNAME", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETNAMEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SETNAMEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETPCS() As String
        Get
            Return ResourceManager.GetString("SETPCS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETPIECES() As String
        Get
            Return ResourceManager.GetString("SETPIECES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETPRODUCTID() As String
        Get
            Return ResourceManager.GetString("SETPRODUCTID", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETPRODUCTIDISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SETPRODUCTIDISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTING__() As String
        Get
            Return ResourceManager.GetString("SETTING()", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTING___() As String
        Get
            Return ResourceManager.GetString("SETTING( )", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTING___1() As String
        Get
            Return ResourceManager.GetString("SETTING( )1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGORDER() As String
        Get
            Return ResourceManager.GetString("SETTINGORDER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGORDERDETAILS() As String
        Get
            Return ResourceManager.GetString("SETTINGORDERDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGPRICE_STONE() As String
        Get
            Return ResourceManager.GetString("SETTINGPRICE/STONE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGS() As String
        Get
            Return ResourceManager.GetString("SETTINGS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGS1() As String
        Get
            Return ResourceManager.GetString("SETTINGS1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGS2() As String
        Get
            Return ResourceManager.GetString("SETTINGS2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGS3() As String
        Get
            Return ResourceManager.GetString("SETTINGS3", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGSBALANCE() As String
        Get
            Return ResourceManager.GetString("SETTINGSBALANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGSIMAGEDIRECTORY() As String
        Get
            Return ResourceManager.GetString("SETTINGSIMAGEDIRECTORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGSMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("SETTINGSMANAGEMENT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGSORDERDEFAULTS_ID() As String
        Get
            Return ResourceManager.GetString("SETTINGSORDERDEFAULTS_ID", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGSORDERS() As String
        Get
            Return ResourceManager.GetString("SETTINGSORDERS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGSORPOLISHOROTHERFIELD() As String
        Get
            Return ResourceManager.GetString("SETTINGSORPOLISHOROTHERFIELD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGSORPOLISHOROTHERFIELDS() As String
        Get
            Return ResourceManager.GetString("SETTINGSORPOLISHOROTHERFIELDS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGSPRICES() As String
        Get
            Return ResourceManager.GetString("SETTINGSPRICES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTINGSSMS() As String
        Get
            Return ResourceManager.GetString("SETTINGSSMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTLEPAYMENT() As String
        Get
            Return ResourceManager.GetString("SETTLEPAYMENT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTLEPAYMENTS() As String
        Get
            Return ResourceManager.GetString("SETTLEPAYMENTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETTLEPMT() As String
        Get
            Return ResourceManager.GetString("SETTLEPMT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETUP() As String
        Get
            Return ResourceManager.GetString("SETUP", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETUP1() As String
        Get
            Return ResourceManager.GetString("SETUP1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETUPHEADERS() As String
        Get
            Return ResourceManager.GetString("SETUPHEADERS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETUPMENU() As String
        Get
            Return ResourceManager.GetString("SETUPMENU", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETUPORDERTYPE() As String
        Get
            Return ResourceManager.GetString("SETUPORDERTYPE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETUPSERVICES() As String
        Get
            Return ResourceManager.GetString("SETUPSERVICES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETUPSERVICESMAPPING() As String
        Get
            Return ResourceManager.GetString("SETUPSERVICESMAPPING", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETVARIANTID() As String
        Get
            Return ResourceManager.GetString("SETVARIANTID", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SETVARIANTIDISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SETVARIANTIDISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHADES() As String
        Get
            Return ResourceManager.GetString("SHADES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHAPE() As String
        Get
            Return ResourceManager.GetString("SHAPE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHAPEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("SHAPEALREADYEXISTS!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHAPECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("SHAPECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHAPEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SHAPEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOPIFY() As String
        Get
            Return ResourceManager.GetString("SHOPIFY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOPIFYINTEGRATION() As String
        Get
            Return ResourceManager.GetString("SHOPIFYINTEGRATION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOPIFYPUSH() As String
        Get
            Return ResourceManager.GetString("SHOPIFYPUSH", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOPIFYRETRIEVE() As String
        Get
            Return ResourceManager.GetString("SHOPIFYRETRIEVE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOPIFYRETRIEVEVARIANTS() As String
        Get
            Return ResourceManager.GetString("SHOPIFYRETRIEVEVARIANTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOW_DIAMOND_PO_WEIGHT_BDISABLED_() As String
        Get
            Return ResourceManager.GetString("SHOW_DIAMOND_PO_WEIGHT_BDISABLED!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOW_DIAMOND_PO_WEIGHT_BENABLED_() As String
        Get
            Return ResourceManager.GetString("SHOW_DIAMOND_PO_WEIGHT_BENABLED!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOW_GOLD_DETAILS_DATA_SHEET() As String
        Get
            Return ResourceManager.GetString("SHOW_GOLD_DETAILS_DATA_SHEET", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWCANCELLEDORDERS() As String
        Get
            Return ResourceManager.GetString("SHOWCANCELLEDORDERS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWCOLORANDSIZEWITHSALESDESCIPTION() As String
        Get
            Return ResourceManager.GetString("SHOWCOLORANDSIZEWITHSALESDESCIPTION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWCOLORANDSIZEWITHSALESDESCIPTIONISSETTO() As String
        Get
            Return ResourceManager.GetString("SHOWCOLORANDSIZEWITHSALESDESCIPTIONISSETTO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWCOSTINSTEADOFSELLING() As String
        Get
            Return ResourceManager.GetString("SHOWCOSTINSTEADOFSELLING", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWCOSTPRICE() As String
        Get
            Return ResourceManager.GetString("SHOWCOSTPRICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWDETAILEDSEARCHONMAINSCREEN() As String
        Get
            Return ResourceManager.GetString("SHOWDETAILEDSEARCHONMAINSCREEN", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWDIAMONDPOWEIGHTB() As String
        Get
            Return ResourceManager.GetString("SHOWDIAMONDPOWEIGHTB", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWGOLDDETAILSDATASHEET() As String
        Get
            Return ResourceManager.GetString("SHOWGOLDDETAILSDATASHEET", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWGOLDWEIGHTATSALESINVOICE() As String
        Get
            Return ResourceManager.GetString("SHOWGOLDWEIGHTATSALESINVOICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWIMAGES() As String
        Get
            Return ResourceManager.GetString("SHOWIMAGES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWIMAGESWHENSCANNING() As String
        Get
            Return ResourceManager.GetString("SHOWIMAGESWHENSCANNING", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWINCATALOG() As String
        Get
            Return ResourceManager.GetString("SHOWINCATALOG", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWINPRODUCTIONSHEET() As String
        Get
            Return ResourceManager.GetString("SHOWINPRODUCTIONSHEET", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWITEMDETAILS() As String
        Get
            Return ResourceManager.GetString("SHOWITEMDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWSELLINGPRICE() As String
        Get
            Return ResourceManager.GetString("SHOWSELLINGPRICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWWAREHOUSEACCOUNTS() As String
        Get
            Return ResourceManager.GetString("SHOWWAREHOUSEACCOUNTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SHOWWEIGHTGOLDONSALESINVOICE() As String
        Get
            Return ResourceManager.GetString("SHOWWEIGHTGOLDONSALESINVOICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SILVER() As String
        Get
            Return ResourceManager.GetString("SILVER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SILVER925() As String
        Get
            Return ResourceManager.GetString("SILVER925", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SILVEREXCHANGERATES() As String
        Get
            Return ResourceManager.GetString("SILVEREXCHANGERATES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SILVEROUNCEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SILVEROUNCEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SILVEROUNCEPRICE() As String
        Get
            Return ResourceManager.GetString("SILVEROUNCEPRICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SILVERPRICESAREMANDATORY() As String
        Get
            Return ResourceManager.GetString("SILVERPRICESAREMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SIMILARITY_() As String
        Get
            Return ResourceManager.GetString("SIMILARITY%", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SIMILARITY_1() As String
        Get
            Return ResourceManager.GetString("SIMILARITY%1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SIMPLIFY_CASH_RV_PV_SCREENS() As String
        Get
            Return ResourceManager.GetString("SIMPLIFY_CASH_RV_PV_SCREENS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SIMPLIFYCASHRVPVSCREENS() As String
        Get
            Return ResourceManager.GetString("SIMPLIFYCASHRVPVSCREENS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SINGLE_PRODUCT() As String
        Get
            Return ResourceManager.GetString("SINGLE_PRODUCT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SINGLETAG() As String
        Get
            Return ResourceManager.GetString("SINGLETAG", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SIZE() As String
        Get
            Return ResourceManager.GetString("SIZE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SIZEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("SIZEALREADYEXISTS!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SIZECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("SIZECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SIZEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SIZEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIP_BILL() As String
        Get
            Return ResourceManager.GetString("SKIP_BILL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPBILL() As String
        Get
            Return ResourceManager.GetString("SKIPBILL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPCALCULATIONS() As String
        Get
            Return ResourceManager.GetString("SKIPCALCULATIONS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPEXISTINGIMAGES() As String
        Get
            Return ResourceManager.GetString("SKIPEXISTINGIMAGES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPEXISTINGSERVICES() As String
        Get
            Return ResourceManager.GetString("SKIPEXISTINGSERVICES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPEXISTINGSTONES() As String
        Get
            Return ResourceManager.GetString("SKIPEXISTINGSTONES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPIMAGES() As String
        Get
            Return ResourceManager.GetString("SKIPIMAGES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPIN_OUT() As String
        Get
            Return ResourceManager.GetString("SKIPIN OUT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPIN_OUT1() As String
        Get
            Return ResourceManager.GetString("SKIPIN OUT1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPIN_OUT2() As String
        Get
            Return ResourceManager.GetString("SKIPIN OUT2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPINOUT() As String
        Get
            Return ResourceManager.GetString("SKIPINOUT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPPRICECALCULATION() As String
        Get
            Return ResourceManager.GetString("SKIPPRICECALCULATION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPSALESMARGINPROFITMONEYSELLINGPRICE() As String
        Get
            Return ResourceManager.GetString("SKIPSALESMARGINPROFITMONEYSELLINGPRICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPSALESMARGINPROFITMONEYSELLINGPRICEFEATUREIS() As String
        Get
            Return ResourceManager.GetString("SKIPSALESMARGINPROFITMONEYSELLINGPRICEFEATUREIS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKIPTIME() As String
        Get
            Return ResourceManager.GetString("SKIPTIME", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SKU() As String
        Get
            Return ResourceManager.GetString("SKU", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SLATYPEUPDATEDSUCCESSFULLY__RESTARTALLYOURAPPLICATIONSTOTAKEEFFECT() As String
        Get
            Return ResourceManager.GetString("SLATYPEUPDATEDSUCCESSFULLY!,RESTARTALLYOURAPPLICATIONSTOTAKEEFFECT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SLINE() As String
        Get
            Return ResourceManager.GetString("SLINE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SMS() As String
        Get
            Return ResourceManager.GetString("SMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SMS__EMAILS() As String
        Get
            Return ResourceManager.GetString("SMS&&EMAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SMS_BODY_PRODUCTION_ORDER() As String
        Get
            Return ResourceManager.GetString("SMS_BODY_PRODUCTION_ORDER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SMS_EMAIL() As String
        Get
            Return ResourceManager.GetString("SMS&EMAIL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SMS1() As String
        Get
            Return ResourceManager.GetString("SMS1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SMS1NAME() As String
        Get
            Return ResourceManager.GetString("SMS1NAME", resourceCulture)
        End Get
    End Property
    
End Class
