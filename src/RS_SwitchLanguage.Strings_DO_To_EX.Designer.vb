Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property DOWNLOADIMAGE() As String
        Get
            Return ResourceManager.GetString("DOWNLOADIMAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOWNLOADLATESTVERSION() As String
        Get
            Return ResourceManager.GetString("DOWNLOADLATESTVERSION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOWNPAYMENT() As String
        Get
            Return ResourceManager.GetString("DOWNPAYMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOYOUWANTTOCREATEACUSTOMERVALUATION_() As String
        Get
            Return ResourceManager.GetString("DOYOUWANTTOCREATEACUSTOMERVALUATION?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOYOUWANTTOPRINTABARCODEFORTHEPRODUCEDITEM_() As String
        Get
            Return ResourceManager.GetString("DOYOUWANTTOPRINTABARCODEFORTHEPRODUCEDITEM?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOYOUWANTTOPRINTANITEMDATASHEET_() As String
        Get
            Return ResourceManager.GetString("DOYOUWANTTOPRINTANITEMDATASHEET?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOYOUWANTTOPRINTPRODUCTIONSHEETRECEIPT_() As String
        Get
            Return ResourceManager.GetString("DOYOUWANTTOPRINTPRODUCTIONSHEETRECEIPT?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOYOUWANTTOPRINTTHEBARCODE_() As String
        Get
            Return ResourceManager.GetString("DOYOUWANTTOPRINTTHEBARCODE?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOYOUWANTTOPRINTTHEITEMBARCODE_() As String
        Get
            Return ResourceManager.GetString("DOYOUWANTTOPRINTTHEITEMBARCODE?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOYOUWANTTOPRINTTHEITEMDATASHEET_() As String
        Get
            Return ResourceManager.GetString("DOYOUWANTTOPRINTTHEITEMDATASHEET?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOYOUWANTTOPRINTTHEREMAININGCACHETTECARATS_() As String
        Get
            Return ResourceManager.GetString("DOYOUWANTTOPRINTTHEREMAININGCACHETTECARATS?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOYOUWANTTOREPRINTTHETRANSACTIONDETAILS_() As String
        Get
            Return ResourceManager.GetString("DOYOUWANTTOREPRINTTHETRANSACTIONDETAILS?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DUEDATE() As String
        Get
            Return ResourceManager.GetString("DUEDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DUPLICATEITEM() As String
        Get
            Return ResourceManager.GetString("DUPLICATEITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DURATION() As String
        Get
            Return ResourceManager.GetString("DURATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DURATIONDAYS() As String
        Get
            Return ResourceManager.GetString("DURATIONDAYS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DYNAMICPRICING() As String
        Get
            Return ResourceManager.GetString("DYNAMICPRICING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DYNAMICPRINTLAYOUTSHASBEEN() As String
        Get
            Return ResourceManager.GetString("DYNAMICPRINTLAYOUTSHASBEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DYNAMICPRINTOUTLAYOUT() As String
        Get
            Return ResourceManager.GetString("DYNAMICPRINTOUTLAYOUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EDIT() As String
        Get
            Return ResourceManager.GetString("EDIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EDIT1() As String
        Get
            Return ResourceManager.GetString("EDIT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EIGENDISTANCE() As String
        Get
            Return ResourceManager.GetString("EIGENDISTANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ELIGIBLEFOROVERTIME() As String
        Get
            Return ResourceManager.GetString("ELIGIBLEFOROVERTIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAIL() As String
        Get
            Return ResourceManager.GetString("EMAIL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAIL_PASSWORD() As String
        Get
            Return ResourceManager.GetString("EMAIL_PASSWORD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAIL_USER() As String
        Get
            Return ResourceManager.GetString("EMAIL_USER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("EMAILALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILBODY() As String
        Get
            Return ResourceManager.GetString("EMAILBODY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILBODYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("EMAILBODYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILCERTIFICATE() As String
        Get
            Return ResourceManager.GetString("EMAILCERTIFICATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILCONSIGNMENT() As String
        Get
            Return ResourceManager.GetString("EMAILCONSIGNMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILCONSIGNMENTORDER() As String
        Get
            Return ResourceManager.GetString("EMAILCONSIGNMENTORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILGIFTVOUCHER() As String
        Get
            Return ResourceManager.GetString("EMAILGIFTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILINVOICE() As String
        Get
            Return ResourceManager.GetString("EMAILINVOICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILISMANDATORY() As String
        Get
            Return ResourceManager.GetString("EMAILISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILLOGGING() As String
        Get
            Return ResourceManager.GetString("EMAILLOGGING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("EMAILMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILORDER() As String
        Get
            Return ResourceManager.GetString("EMAILORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILPAYMENTVOUCHER() As String
        Get
            Return ResourceManager.GetString("EMAILPAYMENTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILPRODUCTIONSHEET() As String
        Get
            Return ResourceManager.GetString("EMAILPRODUCTIONSHEET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILQUOTATION() As String
        Get
            Return ResourceManager.GetString("EMAILQUOTATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILRECEIPTVOUCHER() As String
        Get
            Return ResourceManager.GetString("EMAILRECEIPTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILREPORT() As String
        Get
            Return ResourceManager.GetString("EMAILREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILSENDINGINPROGRESS___PLEASEWAITUNTILPAGEISCLOSED() As String
        Get
            Return ResourceManager.GetString("EMAILSENDINGINPROGRESS...PLEASEWAITUNTILPAGEISCLOSED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILSENTSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("EMAILSENTSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILSTATEMENT() As String
        Get
            Return ResourceManager.GetString("EMAILSTATEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILSUBJECT() As String
        Get
            Return ResourceManager.GetString("EMAILSUBJECT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILSUBJECTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("EMAILSUBJECTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILTOMANAGER() As String
        Get
            Return ResourceManager.GetString("EMAILTOMANAGER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILTOMANAGER1() As String
        Get
            Return ResourceManager.GetString("EMAILTOMANAGER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMAILTOMANAGER2() As String
        Get
            Return ResourceManager.GetString("EMAILTOMANAGER2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMERGENCYCONTACT__DETAILS() As String
        Get
            Return ResourceManager.GetString("EMERGENCYCONTACT&&DETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMPLOYEE() As String
        Get
            Return ResourceManager.GetString("EMPLOYEE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMPLOYEE_MANUFACTURER() As String
        Get
            Return ResourceManager.GetString("EMPLOYEE/MANUFACTURER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMPLOYEE_SUPPLIER() As String
        Get
            Return ResourceManager.GetString("EMPLOYEE/SUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMPLOYEE_SUPPLIERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("EMPLOYEE/SUPPLIERISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMPLOYEEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("EMPLOYEEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMPLOYEECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("EMPLOYEECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMPLOYEEFILTER() As String
        Get
            Return ResourceManager.GetString("EMPLOYEEFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMPLOYEEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("EMPLOYEEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMPLOYEEISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("EMPLOYEEISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMPLOYEENAME() As String
        Get
            Return ResourceManager.GetString("EMPLOYEENAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EMPLOYEES() As String
        Get
            Return ResourceManager.GetString("EMPLOYEES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENABLE360DEGREESCUSTOMERFEATURE() As String
        Get
            Return ResourceManager.GetString("ENABLE360DEGREESCUSTOMERFEATURE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENABLESECONDARYCURRENCYWAREHOUSEFUNDS() As String
        Get
            Return ResourceManager.GetString("ENABLESECONDARYCURRENCYWAREHOUSEFUNDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENABLESTONEDETAILS() As String
        Get
            Return ResourceManager.GetString("ENABLESTONEDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENCRYPT() As String
        Get
            Return ResourceManager.GetString("ENCRYPT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENCRYPTTEXT() As String
        Get
            Return ResourceManager.GetString("ENCRYPTTEXT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property END_DAY_SMS() As String
        Get
            Return ResourceManager.GetString("END_DAY_SMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENDDAY() As String
        Get
            Return ResourceManager.GetString("ENDDAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENDDAYDASHBOARDCONTROLIS() As String
        Get
            Return ResourceManager.GetString("ENDDAYDASHBOARDCONTROLIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENDDAYDATEREFERENCESCONTROLIS() As String
        Get
            Return ResourceManager.GetString("ENDDAYDATEREFERENCESCONTROLIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENDDAYSALESREPORTCONTROLIS() As String
        Get
            Return ResourceManager.GetString("ENDDAYSALESREPORTCONTROLIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENDDAYSMS() As String
        Get
            Return ResourceManager.GetString("ENDDAYSMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENDDAYSUMMARYCONTROLIS() As String
        Get
            Return ResourceManager.GetString("ENDDAYSUMMARYCONTROLIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENDOFDAYMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("ENDOFDAYMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENDOFDAYSUCCESSFULLYDONE_() As String
        Get
            Return ResourceManager.GetString("ENDOFDAYSUCCESSFULLYDONE!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENDOFSHIFTSUCCESSFULLYDONE_() As String
        Get
            Return ResourceManager.GetString("ENDOFSHIFTSUCCESSFULLYDONE!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENDSHIFT() As String
        Get
            Return ResourceManager.GetString("ENDSHIFT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENDTIME() As String
        Get
            Return ResourceManager.GetString("ENDTIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENROLLFINFERONFINGERPRINTREADER() As String
        Get
            Return ResourceManager.GetString("ENROLLFINFERONFINGERPRINTREADER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENTRY_D() As String
        Get
            Return ResourceManager.GetString("ENTRY_D", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENTRY_DATE() As String
        Get
            Return ResourceManager.GetString("ENTRY_DATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENTRYDATE() As String
        Get
            Return ResourceManager.GetString("ENTRYDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENTRYFORTHISWAREHOUSEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("ENTRYFORTHISWAREHOUSEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENTRYSUCCESSFULLYDELETED() As String
        Get
            Return ResourceManager.GetString("ENTRYSUCCESSFULLYDELETED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENTRYSUCCESSFULLYDELETED_() As String
        Get
            Return ResourceManager.GetString("ENTRYSUCCESSFULLYDELETED.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENTRYSUCCESSFULLYSAVED() As String
        Get
            Return ResourceManager.GetString("ENTRYSUCCESSFULLYSAVED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ENTRYSUCCESSFULLYUPDATED() As String
        Get
            Return ResourceManager.GetString("ENTRYSUCCESSFULLYUPDATED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIPLATINUM() As String
        Get
            Return ResourceManager.GetString("EQUIPLATINUM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUISILVER925() As String
        Get
            Return ResourceManager.GetString("EQUISILVER925", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUISILVER952() As String
        Get
            Return ResourceManager.GetString("EQUISILVER952", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIV_995_() As String
        Get
            Return ResourceManager.GetString("EQUIV(995)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIV18K_G_() As String
        Get
            Return ResourceManager.GetString("EQUIV18K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIV995_G_() As String
        Get
            Return ResourceManager.GetString("EQUIV995(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVALENT_KASER_995() As String
        Get
            Return ResourceManager.GetString("EQUIVALENT(KASER)995", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVALENT18K() As String
        Get
            Return ResourceManager.GetString("EQUIVALENT18K", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVALENT995() As String
        Get
            Return ResourceManager.GetString("EQUIVALENT995", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVALENT995_G_() As String
        Get
            Return ResourceManager.GetString("EQUIVALENT995(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVALENTTRANSFERAMOUNT18K() As String
        Get
            Return ResourceManager.GetString("EQUIVALENTTRANSFERAMOUNT18K", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVALENTWEIGHT_995_() As String
        Get
            Return ResourceManager.GetString("EQUIVALENTWEIGHT(995)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVCOSTPRICESECCURR() As String
        Get
            Return ResourceManager.GetString("EQUIVCOSTPRICESECCURR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVGOLD18K() As String
        Get
            Return ResourceManager.GetString("EQUIVGOLD18K", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVGOLD18K1() As String
        Get
            Return ResourceManager.GetString("EQUIVGOLD18K1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVPALTINUM() As String
        Get
            Return ResourceManager.GetString("EQUIVPALTINUM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVPLATINUM_G_() As String
        Get
            Return ResourceManager.GetString("EQUIVPLATINUM(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVSILVER_G_() As String
        Get
            Return ResourceManager.GetString("EQUIVSILVER(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVTRANSFERAMOUNT18K() As String
        Get
            Return ResourceManager.GetString("EQUIVTRANSFERAMOUNT18K", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUIVWEIGHT_G_() As String
        Get
            Return ResourceManager.GetString("EQUIVWEIGHT(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EQUVGOLD18K() As String
        Get
            Return ResourceManager.GetString("EQUVGOLD18K", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERROR_CARATSHOULDBEGREATEDTHAN0() As String
        Get
            Return ResourceManager.GetString("ERROR!CARATSHOULDBEGREATEDTHAN0", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERROR_TARGETCARAT_SOURCECARAT() As String
        Get
            Return ResourceManager.GetString("ERROR!TARGETCARAT>SOURCECARAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERROR_TARGETQTY_SOURCEQTY() As String
        Get
            Return ResourceManager.GetString("ERROR!TARGETQTY>SOURCEQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERRORANDTRANSACTIONNOTCOMPLETED_NEEDTOREPEATAGAIN_() As String
        Get
            Return ResourceManager.GetString("ERRORANDTRANSACTIONNOTCOMPLETED.NEEDTOREPEATAGAIN!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERROREXPORTINGMESSAGES_() As String
        Get
            Return ResourceManager.GetString("ERROREXPORTINGMESSAGES:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERROREXPORTINGMSGBOXMESSAGES_() As String
        Get
            Return ResourceManager.GetString("ERROREXPORTINGMSGBOXMESSAGES:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERRORLOADINGWINDOWSSTICKYNOTES_() As String
        Get
            Return ResourceManager.GetString("ERRORLOADINGWINDOWSSTICKYNOTES!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERRORMOIDISMISSING() As String
        Get
            Return ResourceManager.GetString("ERRORMOIDISMISSING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERROROCCURRED() As String
        Get
            Return ResourceManager.GetString("ERROROCCURRED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERRORRETRIEVEADS() As String
        Get
            Return ResourceManager.GetString("ERRORRETRIEVEADS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ERRORWITHCONNECTION_PLEASERETRY() As String
        Get
            Return ResourceManager.GetString("ERRORWITHCONNECTION.PLEASERETRY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ESTIMATEDSELLINGPRICE() As String
        Get
            Return ResourceManager.GetString("ESTIMATEDSELLINGPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ESTIMATEDWEIGHT() As String
        Get
            Return ResourceManager.GetString("ESTIMATEDWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ESTIMPRICE() As String
        Get
            Return ResourceManager.GetString("ESTIMPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EURRATEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("EURRATEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EX() As String
        Get
            Return ResourceManager.GetString("EX", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCEEDALLOWEDDISCOUNT() As String
        Get
            Return ResourceManager.GetString("EXCEEDALLOWEDDISCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCHANGEDAYS() As String
        Get
            Return ResourceManager.GetString("EXCHANGEDAYS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCHANGERATE() As String
        Get
            Return ResourceManager.GetString("EXCHANGERATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCHANGERATEALREADYEXISTSATTHISDATERANGE_() As String
        Get
            Return ResourceManager.GetString("EXCHANGERATEALREADYEXISTSATTHISDATERANGE!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCHANGERATEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("EXCHANGERATEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCHANGERATEISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("EXCHANGERATEISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCHANGERATES() As String
        Get
            Return ResourceManager.GetString("EXCHANGERATES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDECLIENTSWITHBALANCE() As String
        Get
            Return ResourceManager.GetString("EXCLUDECLIENTSWITHBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDEFILTEREDCATEGORIESBELOW() As String
        Get
            Return ResourceManager.GetString("EXCLUDEFILTEREDCATEGORIESBELOW", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDEFILTEREDEXPENSETYPESBELOW() As String
        Get
            Return ResourceManager.GetString("EXCLUDEFILTEREDEXPENSETYPESBELOW", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDEFILTEREDSUPPLIERSBELOW() As String
        Get
            Return ResourceManager.GetString("EXCLUDEFILTEREDSUPPLIERSBELOW", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDEFROMREVENUE_() As String
        Get
            Return ResourceManager.GetString("EXCLUDEFROMREVENUE:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDEHIDDENTRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("EXCLUDEHIDDENTRANSACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDEIMPORTEDITEMS() As String
        Get
            Return ResourceManager.GetString("EXCLUDEIMPORTEDITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDENEWITEMS() As String
        Get
            Return ResourceManager.GetString("EXCLUDENEWITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDEOPENORDERS() As String
        Get
            Return ResourceManager.GetString("EXCLUDEOPENORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDEOTHER() As String
        Get
            Return ResourceManager.GetString("EXCLUDEOTHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDERETURNS() As String
        Get
            Return ResourceManager.GetString("EXCLUDERETURNS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXCLUDESOLDITEMS() As String
        Get
            Return ResourceManager.GetString("EXCLUDESOLDITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXECUTEQUERY() As String
        Get
            Return ResourceManager.GetString("EXECUTEQUERY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXISTING_BARCODE_BUTTON() As String
        Get
            Return ResourceManager.GetString("EXISTING_BARCODE_BUTTON", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXISTINGBARCODE() As String
        Get
            Return ResourceManager.GetString("EXISTINGBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXISTINGBARCODE1() As String
        Get
            Return ResourceManager.GetString("EXISTINGBARCODE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPECTEDDELIVERY() As String
        Get
            Return ResourceManager.GetString("EXPECTEDDELIVERY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPECTEDDELIVERYDATE() As String
        Get
            Return ResourceManager.GetString("EXPECTEDDELIVERYDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSE_() As String
        Get
            Return ResourceManager.GetString("EXPENSE#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSEACCOUNTS() As String
        Get
            Return ResourceManager.GetString("EXPENSEACCOUNTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSEACCOUNTSPENDINGBALANCES() As String
        Get
            Return ResourceManager.GetString("EXPENSEACCOUNTSPENDINGBALANCES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("EXPENSEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSEAMOUNT() As String
        Get
            Return ResourceManager.GetString("EXPENSEAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSECATEGORY() As String
        Get
            Return ResourceManager.GetString("EXPENSECATEGORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSEITEMSUCCESSFULLYSAVED() As String
        Get
            Return ResourceManager.GetString("EXPENSEITEMSUCCESSFULLYSAVED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSEPAYMENTVOUCHER() As String
        Get
            Return ResourceManager.GetString("EXPENSEPAYMENTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSEPAYMENTVOUCHER1() As String
        Get
            Return ResourceManager.GetString("EXPENSEPAYMENTVOUCHER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSEREPORT() As String
        Get
            Return ResourceManager.GetString("EXPENSEREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSES() As String
        Get
            Return ResourceManager.GetString("EXPENSES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSES1() As String
        Get
            Return ResourceManager.GetString("EXPENSES1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSESالمصاريف() As String
        Get
            Return ResourceManager.GetString("EXPENSESالمصاريف", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSETYPE() As String
        Get
            Return ResourceManager.GetString("EXPENSETYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSETYPE1() As String
        Get
            Return ResourceManager.GetString("EXPENSETYPE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPENSETYPEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("EXPENSETYPEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPIRYDATE() As String
        Get
            Return ResourceManager.GetString("EXPIRYDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORT() As String
        Get
            Return ResourceManager.GetString("EXPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORT_CSV() As String
        Get
            Return ResourceManager.GetString("EXPORT_CSV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORT_WAREHOUSE_STOCK_TO_CLOUD() As String
        Get
            Return ResourceManager.GetString("EXPORT_WAREHOUSE_STOCK_TO_CLOUD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTCONSIGNMENTORDER() As String
        Get
            Return ResourceManager.GetString("EXPORTCONSIGNMENTORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTCSV() As String
        Get
            Return ResourceManager.GetString("EXPORTCSV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTCSVDIRECTORY() As String
        Get
            Return ResourceManager.GetString("EXPORTCSVDIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTEXCEL() As String
        Get
            Return ResourceManager.GetString("EXPORTEXCEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTINVOICE() As String
        Get
            Return ResourceManager.GetString("EXPORTINVOICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTLIST() As String
        Get
            Return ResourceManager.GetString("EXPORTLIST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTPAYMENTVOUCHER() As String
        Get
            Return ResourceManager.GetString("EXPORTPAYMENTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTPDF() As String
        Get
            Return ResourceManager.GetString("EXPORTPDF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTQUICKBOOKS() As String
        Get
            Return ResourceManager.GetString("EXPORTQUICKBOOKS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTQUOTATION() As String
        Get
            Return ResourceManager.GetString("EXPORTQUOTATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTRECEIPTVOUCHER() As String
        Get
            Return ResourceManager.GetString("EXPORTRECEIPTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTREPORT() As String
        Get
            Return ResourceManager.GetString("EXPORTREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTSTOCKSUMMARY() As String
        Get
            Return ResourceManager.GetString("EXPORTSTOCKSUMMARY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTSUCCESSFULLYDONE_() As String
        Get
            Return ResourceManager.GetString("EXPORTSUCCESSFULLYDONE.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTTOCLOUD() As String
        Get
            Return ResourceManager.GetString("EXPORTTOCLOUD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTTOFILES() As String
        Get
            Return ResourceManager.GetString("EXPORTTOFILES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTTOPDF() As String
        Get
            Return ResourceManager.GetString("EXPORTTOPDF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTWAREHOUSESTOCKTOCLOUD() As String
        Get
            Return ResourceManager.GetString("EXPORTWAREHOUSESTOCKTOCLOUD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXPORTWORD() As String
        Get
            Return ResourceManager.GetString("EXPORTWORD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXTERNAL() As String
        Get
            Return ResourceManager.GetString("EXTERNAL", resourceCulture)
        End Get
    End Property
End Class
