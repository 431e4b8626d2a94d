Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property BRANDCANNOTBEEMPTY2() As String
        Get
            Return ResourceManager.GetString("BRANDCANNOTBEEMPTY2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BROKEN() As String
        Get
            Return ResourceManager.GetString("BROKEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BROUGHTFORWARD() As String
        Get
            Return ResourceManager.GetString("BROUGHTFORWARD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BROWSE() As String
        Get
            Return ResourceManager.GetString("BROWSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BROWSEATTACHEMENTFILE() As String
        Get
            Return ResourceManager.GetString("BROWSEATTACHEMENTFILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BROWSECSVFILE() As String
        Get
            Return ResourceManager.GetString("BROWSECSVFILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BROWSEDATACOLLECTORTXTFILE() As String
        Get
            Return ResourceManager.GetString("BROWSEDATACOLLECTORTXTFILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BROWSEDATAFROMCSVFILE() As String
        Get
            Return ResourceManager.GetString("BROWSEDATAFROMCSVFILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BROWSEIMAGES() As String
        Get
            Return ResourceManager.GetString("BROWSEIMAGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BULKFEATURES() As String
        Get
            Return ResourceManager.GetString("BULKFEATURES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BULKITEMLABORSELLINGNULL() As String
        Get
            Return ResourceManager.GetString("BULKITEMLABORSELLINGNULL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BULKPRICEUPDATE() As String
        Get
            Return ResourceManager.GetString("BULKPRICEUPDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BULKSMSPASSWORD() As String
        Get
            Return ResourceManager.GetString("BULKSMSPASSWORD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BULKSMSREPORT() As String
        Get
            Return ResourceManager.GetString("BULKSMSREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BULKSMSUSER() As String
        Get
            Return ResourceManager.GetString("BULKSMSUSER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BUTTOMSNAMING() As String
        Get
            Return ResourceManager.GetString("BUTTOMSNAMING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BUTTON1() As String
        Get
            Return ResourceManager.GetString("BUTTON1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BUTTONNAMESUPDATEDSUCCESSFULLY__RESTARTALLYOURAPPLICATIONSTOTAKEEFFECT() As String
        Get
            Return ResourceManager.GetString("BUTTONNAMESUPDATEDSUCCESSFULLY!,RESTARTALLYOURAPPLICATIONSTOTAKEEFFECT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BUYGOLD() As String
        Get
            Return ResourceManager.GetString("BUYGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BUYGOLD_KASER_18K() As String
        Get
            Return ResourceManager.GetString("BUYGOLD(KASER)18K", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BUYGOLDشراءكسر() As String
        Get
            Return ResourceManager.GetString("BUYGOLDشراءكسر", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BUYING() As String
        Get
            Return ResourceManager.GetString("BUYING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BUYINGPRICE() As String
        Get
            Return ResourceManager.GetString("BUYINGPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BUYINGPRICE_G() As String
        Get
            Return ResourceManager.GetString("BUYINGPRICE/G", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BUYINGPRICE_GRAM() As String
        Get
            Return ResourceManager.GetString("BUYINGPRICE/GRAM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BUYINGPRICEREAL_GRAM() As String
        Get
            Return ResourceManager.GetString("BUYINGPRICEREAL/GRAM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property BYDELCY() As String
        Get
            Return ResourceManager.GetString("BYDELCY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property C_LABOR_GA() As String
        Get
            Return ResourceManager.GetString("C.LABOR/GA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property C_LABOR_GB() As String
        Get
            Return ResourceManager.GetString("C.LABOR/GB", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CACHETTENUMBERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CACHETTENUMBERISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CAD_() As String
        Get
            Return ResourceManager.GetString("CAD:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CALCULATE() As String
        Get
            Return ResourceManager.GetString("CALCULATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CALCULATEDISCOUNT() As String
        Get
            Return ResourceManager.GetString("CALCULATEDISCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CALCULATOR() As String
        Get
            Return ResourceManager.GetString("CALCULATOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CANCEL() As String
        Get
            Return ResourceManager.GetString("CANCEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CANCELALLSMSINGRID() As String
        Get
            Return ResourceManager.GetString("CANCELALLSMSINGRID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CANCELLEDTRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("CANCELLEDTRANSACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CANCELPAYMENT() As String
        Get
            Return ResourceManager.GetString("CANCELPAYMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CANCELRETURN() As String
        Get
            Return ResourceManager.GetString("CANCELRETURN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CAPTION() As String
        Get
            Return ResourceManager.GetString("CAPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CAPTURE() As String
        Get
            Return ResourceManager.GetString("CAPTURE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CAPTURE__MATCH() As String
        Get
            Return ResourceManager.GetString("CAPTURE&&MATCH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARAT() As String
        Get
            Return ResourceManager.GetString("CARAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARAT_CS_() As String
        Get
            Return ResourceManager.GetString("CARAT(CS)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARAT_MD_() As String
        Get
            Return ResourceManager.GetString("CARAT(MD)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARAT_OD_() As String
        Get
            Return ResourceManager.GetString("CARAT(OD)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARAT_QTY() As String
        Get
            Return ResourceManager.GetString("CARAT/QTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARAT_QTY1() As String
        Get
            Return ResourceManager.GetString("CARAT/QTY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARAT_UNIT() As String
        Get
            Return ResourceManager.GetString("CARAT/UNIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARAT1() As String
        Get
            Return ResourceManager.GetString("CARAT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARAT2() As String
        Get
            Return ResourceManager.GetString("CARAT2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARAT3() As String
        Get
            Return ResourceManager.GetString("CARAT3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CARATISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATISMANDATORYFORLOOSESTONES_() As String
        Get
            Return ResourceManager.GetString("CARATISMANDATORYFORLOOSESTONES!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATPART1() As String
        Get
            Return ResourceManager.GetString("CARATPART1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATPART2() As String
        Get
            Return ResourceManager.GetString("CARATPART2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATPART3() As String
        Get
            Return ResourceManager.GetString("CARATPART3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATPURCHASEPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CARATPURCHASEPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATRANGE() As String
        Get
            Return ResourceManager.GetString("CARATRANGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATS() As String
        Get
            Return ResourceManager.GetString("CARATS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATSELECTEDISNOTAVAILABLEINSTOCK() As String
        Get
            Return ResourceManager.GetString("CARATSELECTEDISNOTAVAILABLEINSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATSELLINGPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CARATSELLINGPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATSHOULDBEANUMBER() As String
        Get
            Return ResourceManager.GetString("CARATSHOULDBEANUMBER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATSOURCE() As String
        Get
            Return ResourceManager.GetString("CARATSOURCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATTARGET() As String
        Get
            Return ResourceManager.GetString("CARATTARGET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATTARGETISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CARATTARGETISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATUNITPRICE() As String
        Get
            Return ResourceManager.GetString("CARATUNITPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATUNITPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CARATUNITPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARATWEIGHTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CARATWEIGHTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARD() As String
        Get
            Return ResourceManager.GetString("CARD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARDENDINGDIGITS() As String
        Get
            Return ResourceManager.GetString("CARDENDINGDIGITS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARDRATE() As String
        Get
            Return ResourceManager.GetString("CARDRATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARDRATEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CARDRATEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARDTYPE() As String
        Get
            Return ResourceManager.GetString("CARDTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARDTYPEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("CARDTYPEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARDTYPEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CARDTYPEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CARDTYPES() As String
        Get
            Return ResourceManager.GetString("CARDTYPES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASH() As String
        Get
            Return ResourceManager.GetString("CASH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASH__RVPV() As String
        Get
            Return ResourceManager.GetString("CASH&&RVPV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASH_PAYINGOLD() As String
        Get
            Return ResourceManager.GetString("CASH-PAYINGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASHACCOUNT_PAYINGOLD_OUNSE__() As String
        Get
            Return ResourceManager.GetString("CASHACCOUNT-PAYINGOLD(OUNSE-)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASHAMOUNT() As String
        Get
            Return ResourceManager.GetString("CASHAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASHDATE() As String
        Get
            Return ResourceManager.GetString("CASHDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASHDEPOSIT() As String
        Get
            Return ResourceManager.GetString("CASHDEPOSIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASHIER() As String
        Get
            Return ResourceManager.GetString("CASHIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASHIERCHEQUEBALANCE() As String
        Get
            Return ResourceManager.GetString("CASHIERCHEQUEBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASHIERPRINTER() As String
        Get
            Return ResourceManager.GetString("CASHIERPRINTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASHMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("CASHMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASHPAYMENT() As String
        Get
            Return ResourceManager.GetString("CASHPAYMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASHPAYMENTSFORNONZEROBALANCE() As String
        Get
            Return ResourceManager.GetString("CASHPAYMENTSFORNONZEROBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CASHREPORT() As String
        Get
            Return ResourceManager.GetString("CASHREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CATALOG() As String
        Get
            Return ResourceManager.GetString("CATALOG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CATEGORY() As String
        Get
            Return ResourceManager.GetString("CATEGORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CATEGORYALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("CATEGORYALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CATEGORYCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("CATEGORYCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CATEGORYFILTER() As String
        Get
            Return ResourceManager.GetString("CATEGORYFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CATEGORYFILTER_CHECKFOREMPTYCATEGORY_() As String
        Get
            Return ResourceManager.GetString("CATEGORYFILTER(CHECKFOREMPTYCATEGORY)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CATEGORYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CATEGORYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CEILTOTHENEAREST() As String
        Get
            Return ResourceManager.GetString("CEILTOTHENEAREST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CEILTOTHENEAREST1() As String
        Get
            Return ResourceManager.GetString("CEILTOTHENEAREST1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFICATE() As String
        Get
            Return ResourceManager.GetString("CERTIFICATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFICATE_() As String
        Get
            Return ResourceManager.GetString("CERTIFICATE#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFICATE_NO_LAYOUT() As String
        Get
            Return ResourceManager.GetString("CERTIFICATE_NO_LAYOUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFICATENOLAYOUT() As String
        Get
            Return ResourceManager.GetString("CERTIFICATENOLAYOUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFICATENUMBER() As String
        Get
            Return ResourceManager.GetString("CERTIFICATENUMBER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFICATENUMBERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CERTIFICATENUMBERISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFICATEREF_() As String
        Get
            Return ResourceManager.GetString("CERTIFICATEREF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFICATEREF_1() As String
        Get
            Return ResourceManager.GetString("CERTIFICATEREF#1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFICATETYPE() As String
        Get
            Return ResourceManager.GetString("CERTIFICATETYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFICATETYPEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CERTIFICATETYPEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFIED() As String
        Get
            Return ResourceManager.GetString("CERTIFIED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CERTIFIEDITEMS_GEMS_SELLINGRAPNETPRICE() As String
        Get
            Return ResourceManager.GetString("CERTIFIEDITEMS-GEMS-SELLINGRAPNETPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHAINTYPE() As String
        Get
            Return ResourceManager.GetString("CHAINTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHAMPAGNERANGES() As String
        Get
            Return ResourceManager.GetString("CHAMPAGNERANGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHANGEASSIGNEE() As String
        Get
            Return ResourceManager.GetString("CHANGEASSIGNEE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHANGECLIENT() As String
        Get
            Return ResourceManager.GetString("CHANGECLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHANGECREDENTIALS() As String
        Get
            Return ResourceManager.GetString("CHANGECREDENTIALS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHANGEDATE() As String
        Get
            Return ResourceManager.GetString("CHANGEDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHANGEDATETIME() As String
        Get
            Return ResourceManager.GetString("CHANGEDATETIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHANGEPASSWORD() As String
        Get
            Return ResourceManager.GetString("CHANGEPASSWORD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHANGESUPPLIER() As String
        Get
            Return ResourceManager.GetString("CHANGESUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHARGE() As String
        Get
            Return ResourceManager.GetString("CHARGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHARGEAMT() As String
        Get
            Return ResourceManager.GetString("CHARGEAMT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHARGETTC() As String
        Get
            Return ResourceManager.GetString("CHARGETTC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHART1() As String
        Get
            Return ResourceManager.GetString("CHART1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHART2() As String
        Get
            Return ResourceManager.GetString("CHART2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHART3() As String
        Get
            Return ResourceManager.GetString("CHART3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHART4() As String
        Get
            Return ResourceManager.GetString("CHART4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHART5() As String
        Get
            Return ResourceManager.GetString("CHART5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHARTCOMINGSOON__() As String
        Get
            Return ResourceManager.GetString("CHARTCOMINGSOON!!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHARTS() As String
        Get
            Return ResourceManager.GetString("CHARTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECK() As String
        Get
            Return ResourceManager.GetString("CHECK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKBOXTEST() As String
        Get
            Return ResourceManager.GetString("CHECKBOXTEST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKIN() As String
        Get
            Return ResourceManager.GetString("CHECKIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKINVENTORYITEM() As String
        Get
            Return ResourceManager.GetString("CHECKINVENTORYITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKOUT() As String
        Get
            Return ResourceManager.GetString("CHECKOUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKOUT1() As String
        Get
            Return ResourceManager.GetString("CHECKOUT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKREF_() As String
        Get
            Return ResourceManager.GetString("CHECKREF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKREPAIRORDER() As String
        Get
            Return ResourceManager.GetString("CHECKREPAIRORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKSELLINGPRICE() As String
        Get
            Return ResourceManager.GetString("CHECKSELLINGPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKSTATUS() As String
        Get
            Return ResourceManager.GetString("CHECKSTATUS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKSTATUSONMAINSCREEN() As String
        Get
            Return ResourceManager.GetString("CHECKSTATUSONMAINSCREEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKTHEMISSINGCATEGORIES() As String
        Get
            Return ResourceManager.GetString("CHECKTHEMISSINGCATEGORIES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKWITHADMIN() As String
        Get
            Return ResourceManager.GetString("CHECKWITHADMIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECKYOURFILE_IFITISOPEN_PLEASECLOSEIT() As String
        Get
            Return ResourceManager.GetString("CHECKYOURFILE.IFITISOPEN,PLEASECLOSEIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHECQUEDETAILSAREMANDATORY() As String
        Get
            Return ResourceManager.GetString("CHECQUEDETAILSAREMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHEQUE() As String
        Get
            Return ResourceManager.GetString("CHEQUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHEQUEBALANCE() As String
        Get
            Return ResourceManager.GetString("CHEQUEBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHEQUENUMBER() As String
        Get
            Return ResourceManager.GetString("CHEQUENUMBER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHEQUENUMBERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CHEQUENUMBERISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHEQUES() As String
        Get
            Return ResourceManager.GetString("CHEQUES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHEQUESBALANCEISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("CHEQUESBALANCEISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHEQUESNUMBER() As String
        Get
            Return ResourceManager.GetString("CHEQUESNUMBER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHEQUESREPORT() As String
        Get
            Return ResourceManager.GetString("CHEQUESREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHEQUESTOACCOUNT() As String
        Get
            Return ResourceManager.GetString("CHEQUESTOACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHOOSEBACKGROUNDCOLOR() As String
        Get
            Return ResourceManager.GetString("CHOOSEBACKGROUNDCOLOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHOOSEBACKGROUNDFORMAINSCREENS() As String
        Get
            Return ResourceManager.GetString("CHOOSEBACKGROUNDFORMAINSCREENS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CHOOSEFONTCOLOR() As String
        Get
            Return ResourceManager.GetString("CHOOSEFONTCOLOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLARITY() As String
        Get
            Return ResourceManager.GetString("CLARITY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLARITYALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("CLARITYALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLARITYCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("CLARITYCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLARITYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CLARITYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLEAR() As String
        Get
            Return ResourceManager.GetString("CLEAR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLEARCLIENT() As String
        Get
            Return ResourceManager.GetString("CLEARCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLEARSERVICEHEADERS() As String
        Get
            Return ResourceManager.GetString("CLEARSERVICEHEADERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLEARSERVICESCREEN() As String
        Get
            Return ResourceManager.GetString("CLEARSERVICESCREEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLICKONLOUPETOSELECTACCOUNT() As String
        Get
            Return ResourceManager.GetString("CLICKONLOUPETOSELECTACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLICKONLOUPETOSELECTSUPPLIER() As String
        Get
            Return ResourceManager.GetString("CLICKONLOUPETOSELECTSUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLICKONYESIFYOUWANTTOPRINTALLBARCODE_ORNOIFYOUWANTTOPRINT1PIECE_() As String
        Get
            Return ResourceManager.GetString("CLICKONYESIFYOUWANTTOPRINTALLBARCODE,ORNOIFYOUWANTTOPRINT1PIECE?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLICKTOVIEWYOUROPTIONS() As String
        Get
            Return ResourceManager.GetString("CLICKTOVIEWYOUROPTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENT() As String
        Get
            Return ResourceManager.GetString("CLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENT_ID() As String
        Get
            Return ResourceManager.GetString("CLIENT_ID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENT_PV() As String
        Get
            Return ResourceManager.GetString("CLIENT_PV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENT_SUPP() As String
        Get
            Return ResourceManager.GetString("CLIENT/SUPP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENT_VOUCHER_EXTRA_COPY() As String
        Get
            Return ResourceManager.GetString("CLIENT_VOUCHER_EXTRA_COPY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENT995() As String
        Get
            Return ResourceManager.GetString("CLIENT995", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTALREADYGOTADISCOUNTONTHISORDER() As String
        Get
            Return ResourceManager.GetString("CLIENTALREADYGOTADISCOUNTONTHISORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTCASH() As String
        Get
            Return ResourceManager.GetString("CLIENTCASH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTCASHتسديدمبلغ() As String
        Get
            Return ResourceManager.GetString("CLIENTCASHتسديدمبلغ", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTCOUNTRYMAPPING() As String
        Get
            Return ResourceManager.GetString("CLIENTCOUNTRYMAPPING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTDASHBOARD() As String
        Get
            Return ResourceManager.GetString("CLIENTDASHBOARD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTDETAILS() As String
        Get
            Return ResourceManager.GetString("CLIENTDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTFILTER() As String
        Get
            Return ResourceManager.GetString("CLIENTFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTGROUPS() As String
        Get
            Return ResourceManager.GetString("CLIENTGROUPS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTID() As String
        Get
            Return ResourceManager.GetString("CLIENTID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTID1() As String
        Get
            Return ResourceManager.GetString("CLIENTID1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTIMAGEDIRECTORY() As String
        Get
            Return ResourceManager.GetString("CLIENTIMAGEDIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CLIENTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTKEY() As String
        Get
            Return ResourceManager.GetString("CLIENTKEY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTNAME() As String
        Get
            Return ResourceManager.GetString("CLIENTNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTNAME_MOBILE() As String
        Get
            Return ResourceManager.GetString("CLIENTNAME/MOBILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTNAMEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CLIENTNAMEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTNAMEORMOBILE() As String
        Get
            Return ResourceManager.GetString("CLIENTNAMEORMOBILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTPAYMENTVOUCHER() As String
        Get
            Return ResourceManager.GetString("CLIENTPAYMENTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTPAYMENTVOUCHER1() As String
        Get
            Return ResourceManager.GetString("CLIENTPAYMENTVOUCHER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTPV() As String
        Get
            Return ResourceManager.GetString("CLIENTPV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTRECEIPTVOUCHER() As String
        Get
            Return ResourceManager.GetString("CLIENTRECEIPTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTREMARKS_REF() As String
        Get
            Return ResourceManager.GetString("CLIENTREMARKS/REF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTREPORT() As String
        Get
            Return ResourceManager.GetString("CLIENTREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTROWMUSTBESELECTED() As String
        Get
            Return ResourceManager.GetString("CLIENTROWMUSTBESELECTED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTRVPURITYDOWNLIFTVALUE__RESTARTALLYOURAPPLICATIONSTOTAKEEFFECT() As String
        Get
            Return ResourceManager.GetString("CLIENTRVPURITYDOWNLIFTVALUE!,RESTARTALLYOURAPPLICATIONSTOTAKEEFFECT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTS() As String
        Get
            Return ResourceManager.GetString("CLIENTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTS_PV() As String
        Get
            Return ResourceManager.GetString("CLIENTS_PV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("CLIENTSELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSELECTIONISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("CLIENTSELECTIONISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSIMPORT() As String
        Get
            Return ResourceManager.GetString("CLIENTSIMPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property CLIENTSPAYMENT() As String
        Get
            Return ResourceManager.GetString("CLIENTSPAYMENT", resourceCulture)
        End Get
    End Property

End Class
