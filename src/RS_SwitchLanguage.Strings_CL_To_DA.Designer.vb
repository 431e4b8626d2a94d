Option Strict On
Option Explicit On



'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property CLIENTSPENDINGGOLDBALANCES() As String
        Get
            Return ResourceManager.GetString("CLIENTSPENDINGGOLDBALANCES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSPENDINGMONEYBALANCES() As String
        Get
            Return ResourceManager.GetString("CLIENTSPENDINGMONEYBALANCES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSRECEIPT() As String
        Get
            Return ResourceManager.GetString("CLIENTSRECEIPT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSTATEMENT() As String
        Get
            Return ResourceManager.GetString("CLIENTSTATEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSTATEMNT() As String
        Get
            Return ResourceManager.GetString("CLIENTSTATEMNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSUCCESSFULLYDELETED() As String
        Get
            Return ResourceManager.GetString("CLIENTSUCCESSFULLYDELETED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSUCCESSFULLYSAVED() As String
        Get
            Return ResourceManager.GetString("CLIENTSUCCESSFULLYSAVED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSUCCESSFULLYUPDATED() As String
        Get
            Return ResourceManager.GetString("CLIENTSUCCESSFULLYUPDATED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSUSD() As String
        Get
            Return ResourceManager.GetString("CLIENTSUSD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSWITHPENDINGCONSIGNMENT() As String
        Get
            Return ResourceManager.GetString("CLIENTSWITHPENDINGCONSIGNMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLONEFROMEXISTINGBARCODE() As String
        Get
            Return ResourceManager.GetString("CLONEFROMEXISTINGBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLONEFROMEXISTINGMODEL() As String
        Get
            Return ResourceManager.GetString("CLONEFROMEXISTINGMODEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSE() As String
        Get
            Return ResourceManager.GetString("CLOSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSED() As String
        Get
            Return ResourceManager.GetString("CLOSED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSEPAGE() As String
        Get
            Return ResourceManager.GetString("CLOSEPAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHEACCOUNTPAYMENTVOUCHERPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHEACCOUNTPAYMENTVOUCHERPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHEACCOUNTPROFILEPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHEACCOUNTPROFILEPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHEACCOUNTSTATEMENTPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHEACCOUNTSTATEMENTPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHECLIENTDETAILSPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHECLIENTDETAILSPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHECLIENTINSTALMENTPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHECLIENTINSTALMENTPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHECLIENTPAYMENTVOUCHERPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHECLIENTPAYMENTVOUCHERPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHECLIENTPROFILEPAGEANDSEARCHAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHECLIENTPROFILEPAGEANDSEARCHAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHECLIENTPROFILEPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHECLIENTPROFILEPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHECLIENTRECEIVERVOUCHERPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHECLIENTRECEIVERVOUCHERPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHECLIENTSTATEMENTPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHECLIENTSTATEMENTPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHEPOLISHORDERPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHEPOLISHORDERPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHEPRODUCTIONORDERPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHEPRODUCTIONORDERPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHESETTINGORDERPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHESETTINGORDERPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHESUPPLIERPAYMENTVOUCHERPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHESUPPLIERPAYMENTVOUCHERPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHESUPPLIERPROFILEPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHESUPPLIERPROFILEPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLOSETHESUPPLIERSTATEMENTPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("CLOSETHESUPPLIERSTATEMENTPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLR() As String
        Get
            Return ResourceManager.GetString("CLR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CODE() As String
        Get
            Return ResourceManager.GetString("CODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLLECTION() As String
        Get
            Return ResourceManager.GetString("COLLECTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLLECTIONALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("COLLECTIONALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLLECTIONCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("COLLECTIONCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLLECTIONNAME() As String
        Get
            Return ResourceManager.GetString("COLLECTIONNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLOR() As String
        Get
            Return ResourceManager.GetString("COLOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLORALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("COLORALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLORCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("COLORCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLORISMANDATORY() As String
        Get
            Return ResourceManager.GetString("COLORISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLORSTONE() As String
        Get
            Return ResourceManager.GetString("COLORSTONE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLORSTONES() As String
        Get
            Return ResourceManager.GetString("COLORSTONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN1() As String
        Get
            Return ResourceManager.GetString("COLUMN1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN10() As String
        Get
            Return ResourceManager.GetString("COLUMN10", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN11() As String
        Get
            Return ResourceManager.GetString("COLUMN11", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN12() As String
        Get
            Return ResourceManager.GetString("COLUMN12", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN13() As String
        Get
            Return ResourceManager.GetString("COLUMN13", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN14() As String
        Get
            Return ResourceManager.GetString("COLUMN14", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN2() As String
        Get
            Return ResourceManager.GetString("COLUMN2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN3() As String
        Get
            Return ResourceManager.GetString("COLUMN3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN4() As String
        Get
            Return ResourceManager.GetString("COLUMN4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN5() As String
        Get
            Return ResourceManager.GetString("COLUMN5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN6() As String
        Get
            Return ResourceManager.GetString("COLUMN6", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN7() As String
        Get
            Return ResourceManager.GetString("COLUMN7", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN8() As String
        Get
            Return ResourceManager.GetString("COLUMN8", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COLUMN9() As String
        Get
            Return ResourceManager.GetString("COLUMN9", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COM_PORT() As String
        Get
            Return ResourceManager.GetString("COM_PORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMBINATIONALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("COMBINATIONALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMMISSIONRATE() As String
        Get
            Return ResourceManager.GetString("COMMISSIONRATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMMISSIONRATE1() As String
        Get
            Return ResourceManager.GetString("COMMISSIONRATE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMMISSIONRATE2() As String
        Get
            Return ResourceManager.GetString("COMMISSIONRATE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPANYNAME() As String
        Get
            Return ResourceManager.GetString("COMPANYNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPAREVSRESXFILE() As String
        Get
            Return ResourceManager.GetString("COMPAREVSRESXFILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPAREVSRESXFILE1() As String
        Get
            Return ResourceManager.GetString("COMPAREVSRESXFILE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPAREVSRESXFILE2() As String
        Get
            Return ResourceManager.GetString("COMPAREVSRESXFILE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPLETE() As String
        Get
            Return ResourceManager.GetString("COMPLETE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPLETED() As String
        Get
            Return ResourceManager.GetString("COMPLETED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPLETEDSALESWITHNOACCOUNTPOST() As String
        Get
            Return ResourceManager.GetString("COMPLETEDSALESWITHNOACCOUNTPOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPLETEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("COMPLETEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPLETESTATUS() As String
        Get
            Return ResourceManager.GetString("COMPLETESTATUS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPONENT() As String
        Get
            Return ResourceManager.GetString("COMPONENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPONENTCODE() As String
        Get
            Return ResourceManager.GetString("COMPONENTCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPONENTFILTER() As String
        Get
            Return ResourceManager.GetString("COMPONENTFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPONENTGEMS() As String
        Get
            Return ResourceManager.GetString("COMPONENTGEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPONENTGOLD() As String
        Get
            Return ResourceManager.GetString("COMPONENTGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPONENTNAME() As String
        Get
            Return ResourceManager.GetString("COMPONENTNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPONENTOTHER() As String
        Get
            Return ResourceManager.GetString("COMPONENTOTHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPRESSGOLDITEMSIMAGESWITHHIGHSTORAGE() As String
        Get
            Return ResourceManager.GetString("COMPRESSGOLDITEMSIMAGESWITHHIGHSTORAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPRESSGOLDITEMSIMAGESWITHHIGHSTORAGE1() As String
        Get
            Return ResourceManager.GetString("COMPRESSGOLDITEMSIMAGESWITHHIGHSTORAGE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPRESSIMAGES() As String
        Get
            Return ResourceManager.GetString("COMPRESSIMAGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPRESSIMAGESFEATUREHASBEEN() As String
        Get
            Return ResourceManager.GetString("COMPRESSIMAGESFEATUREHASBEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPRESSIMAGESWITHHIGHSTORAGE() As String
        Get
            Return ResourceManager.GetString("COMPRESSIMAGESWITHHIGHSTORAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPRESSIMAGESWITHHIGHSTORAGEBYTIER() As String
        Get
            Return ResourceManager.GetString("COMPRESSIMAGESWITHHIGHSTORAGEBYTIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPRESSIMAGESWITHHIGHSTORAGEBYTIER1() As String
        Get
            Return ResourceManager.GetString("COMPRESSIMAGESWITHHIGHSTORAGEBYTIER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPRESSIMAGESWITHHIGHSTORAGEBYTIER2() As String
        Get
            Return ResourceManager.GetString("COMPRESSIMAGESWITHHIGHSTORAGEBYTIER2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPRESSINVENTORYIMAGES() As String
        Get
            Return ResourceManager.GetString("COMPRESSINVENTORYIMAGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPRESSREPAIRIMAGES() As String
        Get
            Return ResourceManager.GetString("COMPRESSREPAIRIMAGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COMPRESSREPAIRIMAGES1() As String
        Get
            Return ResourceManager.GetString("COMPRESSREPAIRIMAGES1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONDITION() As String
        Get
            Return ResourceManager.GetString("CONDITION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIGFILE() As String
        Get
            Return ResourceManager.GetString("CONFIGFILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIGURATION() As String
        Get
            Return ResourceManager.GetString("CONFIGURATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRM_() As String
        Get
            Return ResourceManager.GetString("CONFIRM!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMADJUSTMENT_() As String
        Get
            Return ResourceManager.GetString("CONFIRMADJUSTMENT!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMCANCELLATION_() As String
        Get
            Return ResourceManager.GetString("CONFIRMCANCELLATION!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMCNACELLATION_() As String
        Get
            Return ResourceManager.GetString("CONFIRMCNACELLATION!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMDELETE_() As String
        Get
            Return ResourceManager.GetString("CONFIRMDELETE!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMEDIT_() As String
        Get
            Return ResourceManager.GetString("CONFIRMEDIT!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMIMPORT_() As String
        Get
            Return ResourceManager.GetString("CONFIRMIMPORT!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMPASSWORD() As String
        Get
            Return ResourceManager.GetString("CONFIRMPASSWORD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMPRINT_() As String
        Get
            Return ResourceManager.GetString("CONFIRMPRINT!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMRETURN_() As String
        Get
            Return ResourceManager.GetString("CONFIRMRETURN!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMSMSSENDING_() As String
        Get
            Return ResourceManager.GetString("CONFIRMSMSSENDING!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMTRANSFER_() As String
        Get
            Return ResourceManager.GetString("CONFIRMTRANSFER!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONFIRMUPDATE_() As String
        Get
            Return ResourceManager.GetString("CONFIRMUPDATE!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONNECT() As String
        Get
            Return ResourceManager.GetString("CONNECT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONNECT1() As String
        Get
            Return ResourceManager.GetString("CONNECT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONNECTED() As String
        Get
            Return ResourceManager.GetString("CONNECTED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONSIGNMENT() As String
        Get
            Return ResourceManager.GetString("CONSIGNMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONSIGNMENT_() As String
        Get
            Return ResourceManager.GetString("CONSIGNMENT#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONSIGNMENTACTIONS() As String
        Get
            Return ResourceManager.GetString("CONSIGNMENTACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONSIGNMENTDATE() As String
        Get
            Return ResourceManager.GetString("CONSIGNMENTDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONSIGNMENTINVENTORY() As String
        Get
            Return ResourceManager.GetString("CONSIGNMENTINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONSIGNMENTNEW() As String
        Get
            Return ResourceManager.GetString("CONSIGNMENTNEW", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONSIGNMENTOPEN() As String
        Get
            Return ResourceManager.GetString("CONSIGNMENTOPEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONSIGNMENTORDER() As String
        Get
            Return ResourceManager.GetString("CONSIGNMENTORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONTACTSADDEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("CONTACTSADDEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONTACTBRIMELIASUPPORTTOFIXYOURRELEASEPATCH_() As String
        Get
            Return ResourceManager.GetString("CONTACTBRIMELIASUPPORTTOFIXYOURRELEASEPATCH!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONTROLFEATURES() As String
        Get
            Return ResourceManager.GetString("CONTROLFEATURES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CONVERTPRICE() As String
        Get
            Return ResourceManager.GetString("CONVERTPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COPY() As String
        Get
            Return ResourceManager.GetString("COPY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COPYALLIMAGESTONEWDATATYPE() As String
        Get
            Return ResourceManager.GetString("COPYALLIMAGESTONEWDATATYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COPYRIGHT() As String
        Get
            Return ResourceManager.GetString("COPYRIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COST() As String
        Get
            Return ResourceManager.GetString("COST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COST_STONE() As String
        Get
            Return ResourceManager.GetString("COST/STONE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTCHARGE() As String
        Get
            Return ResourceManager.GetString("COSTCHARGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTCHARGEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("COSTCHARGEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTCONTROLCHECKEDBYDEFAULT() As String
        Get
            Return ResourceManager.GetString("COSTCONTROLCHECKEDBYDEFAULT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTDOWNLIFT_FORGOLDPURCHASE_() As String
        Get
            Return ResourceManager.GetString("COSTDOWNLIFT(FORGOLDPURCHASE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("COSTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTOFRAWMAT() As String
        Get
            Return ResourceManager.GetString("COSTOFRAWMAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTPRICE() As String
        Get
            Return ResourceManager.GetString("COSTPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTPRICE_() As String
        Get
            Return ResourceManager.GetString("COSTPRICE%", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTPRICE_PC() As String
        Get
            Return ResourceManager.GetString("COSTPRICE/PC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTPRICECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("COSTPRICECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("COSTPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COSTPRICERANGE() As String
        Get
            Return ResourceManager.GetString("COSTPRICERANGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COUNT() As String
        Get
            Return ResourceManager.GetString("COUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COUNTER() As String
        Get
            Return ResourceManager.GetString("COUNTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COUNTRY() As String
        Get
            Return ResourceManager.GetString("COUNTRY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COUNTRYALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("COUNTRYALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COUNTRYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("COUNTRYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property COUNTRYORIGIN() As String
        Get
            Return ResourceManager.GetString("COUNTRYORIGIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATE() As String
        Get
            Return ResourceManager.GetString("CREATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATEAPPRAISAL() As String
        Get
            Return ResourceManager.GetString("CREATEAPPRAISAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATEDBY() As String
        Get
            Return ResourceManager.GetString("CREATEDBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATENEW() As String
        Get
            Return ResourceManager.GetString("CREATENEW", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATENEWCONNECTION() As String
        Get
            Return ResourceManager.GetString("CREATENEWCONNECTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATENEWDIAMOND() As String
        Get
            Return ResourceManager.GetString("CREATENEWDIAMOND", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATENEWORDER() As String
        Get
            Return ResourceManager.GetString("CREATENEWORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATENEWPROFILE() As String
        Get
            Return ResourceManager.GetString("CREATENEWPROFILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATENEWTEMPLATE() As String
        Get
            Return ResourceManager.GetString("CREATENEWTEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATENEWTEMPLATE1() As String
        Get
            Return ResourceManager.GetString("CREATENEWTEMPLATE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATEORDER() As String
        Get
            Return ResourceManager.GetString("CREATEORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATEPRNFILE() As String
        Get
            Return ResourceManager.GetString("CREATEPRNFILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREATIONDATE() As String
        Get
            Return ResourceManager.GetString("CREATIONDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREDIT() As String
        Get
            Return ResourceManager.GetString("CREDIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREDITCARD() As String
        Get
            Return ResourceManager.GetString("CREDITCARD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREDITCARDSREPORT() As String
        Get
            Return ResourceManager.GetString("CREDITCARDSREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREDITCHEQUE_REMOVEFROMSAFE_() As String
        Get
            Return ResourceManager.GetString("CREDITCHEQUE(REMOVEFROMSAFE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREDITGOLD_REMOVEFROMSAFE_() As String
        Get
            Return ResourceManager.GetString("CREDITGOLD(REMOVEFROMSAFE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREDITISTOADDTOACCOUNT() As String
        Get
            Return ResourceManager.GetString("CREDITISTOADDTOACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREDITISTODELETEFROMACCOUNT() As String
        Get
            Return ResourceManager.GetString("CREDITISTODELETEFROMACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREDITUSDMONEY_REMOVEFROMSAFE_() As String
        Get
            Return ResourceManager.GetString("CREDITUSDMONEY(REMOVEFROMSAFE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CREDITUSDMONEY_REMOVEFROMSECONDARYSAFE_() As String
        Get
            Return ResourceManager.GetString("CREDITUSDMONEY(REMOVEFROMSECONDARYSAFE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CRYSTALREPORTDIRECTORY() As String
        Get
            Return ResourceManager.GetString("CRYSTALREPORTDIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CT() As String
        Get
            Return ResourceManager.GetString("CT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CTREMAINING() As String
        Get
            Return ResourceManager.GetString("CTREMAINING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CURRENCIESEXCHANGERATES() As String
        Get
            Return ResourceManager.GetString("CURRENCIESEXCHANGERATES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CURRENCY() As String
        Get
            Return ResourceManager.GetString("CURRENCY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CURRENCY_CONTROL() As String
        Get
            Return ResourceManager.GetString("CURRENCY_CONTROL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CURRENCYLABEL() As String
        Get
            Return ResourceManager.GetString("CURRENCYLABEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CURRENT18KSTOCKVALUE() As String
        Get
            Return ResourceManager.GetString("CURRENT18KSTOCKVALUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CURRENTBALANCE() As String
        Get
            Return ResourceManager.GetString("CURRENTBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CURRENTBALANCECHEQUES() As String
        Get
            Return ResourceManager.GetString("CURRENTBALANCECHEQUES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CURRENTBALANCEUSD() As String
        Get
            Return ResourceManager.GetString("CURRENTBALANCEUSD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CURRENTGOLDOUNCEPRICE_() As String
        Get
            Return ResourceManager.GetString("CURRENTGOLDOUNCEPRICE:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUSTOMER360DEGREEFEATURE() As String
        Get
            Return ResourceManager.GetString("CUSTOMER360DEGREEFEATURE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUSTOMER360VIEWDISABLED_() As String
        Get
            Return ResourceManager.GetString("CUSTOMER360VIEWDISABLED!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUSTOMER360VIEWENABLED_() As String
        Get
            Return ResourceManager.GetString("CUSTOMER360VIEWENABLED!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUSTOMIZATIONOPTIONSFORBUTTONSANDCHECKBOXES() As String
        Get
            Return ResourceManager.GetString("CUSTOMIZATIONOPTIONSFORBUTTONSANDCHECKBOXES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUSTOMIZATIONOPTIONSFORLABELSANDRADIOBUTTONS() As String
        Get
            Return ResourceManager.GetString("CUSTOMIZATIONOPTIONSFORLABELSANDRADIOBUTTONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUSTOMIZATIONOPTIONSFORMENUS() As String
        Get
            Return ResourceManager.GetString("CUSTOMIZATIONOPTIONSFORMENUS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUSTOMIZATIONOPTIONSFORTEXTBOXES() As String
        Get
            Return ResourceManager.GetString("CUSTOMIZATIONOPTIONSFORTEXTBOXES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUSTOMORDER() As String
        Get
            Return ResourceManager.GetString("CUSTOMORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUT() As String
        Get
            Return ResourceManager.GetString("CUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUT_SHAPE() As String
        Get
            Return ResourceManager.GetString("CUT/SHAPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUT_SHAPE1() As String
        Get
            Return ResourceManager.GetString("CUT/SHAPE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUTALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("CUTALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUTCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("CUTCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CUTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CUTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DAILY_SUMMARY_TRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("DAILY_SUMMARY_TRANSACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DAILYMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("DAILYMANAGEMENT", resourceCulture)
        End Get
    End Property

End Class
