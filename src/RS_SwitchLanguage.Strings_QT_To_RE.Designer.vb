'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property QTY1() As String
        Get
            Return ResourceManager.GetString("QTY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYDECISION() As String
        Get
            Return ResourceManager.GetString("QTYDECISION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYDOESN_TEXISTITSTOCK() As String
        Get
            Return ResourceManager.GetString("QTYDOESN'TEXISTITSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("QTYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYISMANDATORYFORTHISTYPE() As String
        Get
            Return ResourceManager.GetString("QTYISMANDATORYFORTHISTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYLESSTHANISMANDATORY() As String
        Get
            Return ResourceManager.GetString("QTYLESSTHANISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYNOTAVAILABLE() As String
        Get
            Return ResourceManager.GetString("QTYNOTAVAILABLE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYSOURCE() As String
        Get
            Return ResourceManager.GetString("QTYSOURCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYTARGET() As String
        Get
            Return ResourceManager.GetString("QTYTARGET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYTOPRINT() As String
        Get
            Return ResourceManager.GetString("QTYTOPRINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYTOPRODUCE() As String
        Get
            Return ResourceManager.GetString("QTYTOPRODUCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYUSED() As String
        Get
            Return ResourceManager.GetString("QTYUSED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTYVALIDATIONBARCODEEXCLUDELIST() As String
        Get
            Return ResourceManager.GetString("QTYVALIDATIONBARCODEEXCLUDELIST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QUANTITY() As String
        Get
            Return ResourceManager.GetString("QUANTITY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QUANTIY() As String
        Get
            Return ResourceManager.GetString("QUANTIY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QUOTATION() As String
        Get
            Return ResourceManager.GetString("QUOTATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QUOTATION_() As String
        Get
            Return ResourceManager.GetString("QUOTATION#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QUOTE_MANAGEMENT() As String
        Get
            Return ResourceManager.GetString("QUOTE_MANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QUOTEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("QUOTEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QUOTECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("QUOTECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QUOTELINE1() As String
        Get
            Return ResourceManager.GetString("QUOTELINE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QUOTELINE2() As String
        Get
            Return ResourceManager.GetString("QUOTELINE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QUOTEMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("QUOTEMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RAPPAPORTPULLEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("RAPPAPORTPULLEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RAPPAPORTRECORDSRETRIEVEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("RAPPAPORTRECORDSRETRIEVEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RAPPAPRTPASSWORD() As String
        Get
            Return ResourceManager.GetString("RAPPAPRTPASSWORD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RAPPAPRTUSER_NAME() As String
        Get
            Return ResourceManager.GetString("RAPPAPRTUSER_NAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RATE_HOUR() As String
        Get
            Return ResourceManager.GetString("RATE/HOUR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RATE_HOUR1() As String
        Get
            Return ResourceManager.GetString("RATE/HOUR1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RATEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("RATEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RE_PRINTINVOICE() As String
        Get
            Return ResourceManager.GetString("RE-PRINTINVOICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RE_PRINTORDER() As String
        Get
            Return ResourceManager.GetString("RE-PRINTORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RE_PRINTPAYMENTVOUCHER() As String
        Get
            Return ResourceManager.GetString("RE-PRINTPAYMENTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RE_PRINTPV() As String
        Get
            Return ResourceManager.GetString("RE-PRINTPV", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RE_PRINTRECEIPTVOUCHER() As String
        Get
            Return ResourceManager.GetString("RE-PRINTRECEIPTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RE_PRINTRETURNORDER() As String
        Get
            Return ResourceManager.GetString("RE-PRINTRETURNORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RE_PRINTSALESRETURN() As String
        Get
            Return ResourceManager.GetString("RE-PRINTSALESRETURN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RE_PRINTSERVICEORDERS() As String
        Get
            Return ResourceManager.GetString("RE-PRINTSERVICEORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RE_PROCESSPENDINGSMS() As String
        Get
            Return ResourceManager.GetString("RE-PROCESSPENDINGSMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property READALLONPORT() As String
        Get
            Return ResourceManager.GetString("READALLONPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property READYITEMSCOSTING() As String
        Get
            Return ResourceManager.GetString("READYITEMSCOSTING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property READYMADE_DIAMONDITEMS() As String
        Get
            Return ResourceManager.GetString("READYMADE-DIAMONDITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property READYMADE_GOLD_SILVER_PLATINUM_OTHERITEMS() As String
        Get
            Return ResourceManager.GetString("READYMADE-GOLD/SILVER/PLATINUM/OTHERITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property READYMADE_GOLDITEMS_PREDEFINEDPRICES() As String
        Get
            Return ResourceManager.GetString("READYMADE-GOLDITEMS-PREDEFINEDPRICES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property READYMADEDIAMOND() As String
        Get
            Return ResourceManager.GetString("READYMADEDIAMOND", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property READYMADEITEMSGEMSDETAILSFROMSALES() As String
        Get
            Return ResourceManager.GetString("READYMADEITEMSGEMSDETAILSFROMSALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIPT_() As String
        Get
            Return ResourceManager.GetString("RECEIPT#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIPT_1() As String
        Get
            Return ResourceManager.GetString("RECEIPT#1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIPTDATE() As String
        Get
            Return ResourceManager.GetString("RECEIPTDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIPTVOUCHER() As String
        Get
            Return ResourceManager.GetString("RECEIPTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIVABLES() As String
        Get
            Return ResourceManager.GetString("RECEIVABLES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIVABLES__PAYABLES() As String
        Get
            Return ResourceManager.GetString("RECEIVABLES&&PAYABLES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIVEALLITEMS() As String
        Get
            Return ResourceManager.GetString("RECEIVEALLITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIVED() As String
        Get
            Return ResourceManager.GetString("RECEIVED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIVEDBY() As String
        Get
            Return ResourceManager.GetString("RECEIVEDBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIVEDERRORRESPONSECODE_() As String
        Get
            Return ResourceManager.GetString("RECEIVEDERRORRESPONSECODE:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIVEITEM() As String
        Get
            Return ResourceManager.GetString("RECEIVEITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIVING() As String
        Get
            Return ResourceManager.GetString("RECEIVING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIVINGMODULE() As String
        Get
            Return ResourceManager.GetString("RECEIVINGMODULE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECEIVINGPRODUCTS() As String
        Get
            Return ResourceManager.GetString("RECEIVINGPRODUCTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RECONCILIATIONREPORT() As String
        Get
            Return ResourceManager.GetString("RECONCILIATIONREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REDUCEIMAGE() As String
        Get
            Return ResourceManager.GetString("REDUCEIMAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REF_() As String
        Get
            Return ResourceManager.GetString("REF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REF_1() As String
        Get
            Return ResourceManager.GetString("REF#1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REFBARCODE() As String
        Get
            Return ResourceManager.GetString("REFBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REFERENCE() As String
        Get
            Return ResourceManager.GetString("REFERENCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REFERENCE_NUMBER() As String
        Get
            Return ResourceManager.GetString("REFERENCE_NUMBER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REFERENCENUMBERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("REFERENCENUMBERISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REFNUMBER() As String
        Get
            Return ResourceManager.GetString("REFNUMBER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REFNUMBERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("REFNUMBERISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REFRESH() As String
        Get
            Return ResourceManager.GetString("REFRESH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REFRESHDELIVERYSTATUS() As String
        Get
            Return ResourceManager.GetString("REFRESHDELIVERYSTATUS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REFRESHRAPPAPORTRECORDS() As String
        Get
            Return ResourceManager.GetString("REFRESHRAPPAPORTRECORDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REFRESHREMAININGITEMS() As String
        Get
            Return ResourceManager.GetString("REFRESHREMAININGITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REFUNDCASH() As String
        Get
            Return ResourceManager.GetString("REFUNDCASH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMAINING() As String
        Get
            Return ResourceManager.GetString("REMAINING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMAININGCARATSFOR() As String
        Get
            Return ResourceManager.GetString("REMAININGCARATSFOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMAININGFROMBALANCE() As String
        Get
            Return ResourceManager.GetString("REMAININGFROMBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMAININGFROMTOTAL() As String
        Get
            Return ResourceManager.GetString("REMAININGFROMTOTAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMAININGGOLDWEIGHT() As String
        Get
            Return ResourceManager.GetString("REMAININGGOLDWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMAININGITEMSREPORT() As String
        Get
            Return ResourceManager.GetString("REMAININGITEMSREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMAININGTRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("REMAININGTRANSACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMAININGTRIES_() As String
        Get
            Return ResourceManager.GetString("REMAININGTRIES:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMANINGITEMS() As String
        Get
            Return ResourceManager.GetString("REMANINGITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMARK() As String
        Get
            Return ResourceManager.GetString("REMARK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMARKISMANDATORY() As String
        Get
            Return ResourceManager.GetString("REMARKISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMARKS() As String
        Get
            Return ResourceManager.GetString("REMARKS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMARKS_DOUBLECLICKTOENLARGE_() As String
        Get
            Return ResourceManager.GetString("REMARKS(DOUBLECLICKTOENLARGE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMARKSFILTER() As String
        Get
            Return ResourceManager.GetString("REMARKSFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMARKSSUCCESSFULLYUPDATED() As String
        Get
            Return ResourceManager.GetString("REMARKSSUCCESSFULLYUPDATED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMARKSSUCCESSFULLYUPDATED1() As String
        Get
            Return ResourceManager.GetString("REMARKSSUCCESSFULLYUPDATED1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMODEL() As String
        Get
            Return ResourceManager.GetString("REMODEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMODELORDER() As String
        Get
            Return ResourceManager.GetString("REMODELORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMODELORDERS() As String
        Get
            Return ResourceManager.GetString("REMODELORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMODELORDERWASSUCCESSFULLYREVOKED_() As String
        Get
            Return ResourceManager.GetString("REMODELORDERWASSUCCESSFULLYREVOKED.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMODELWILLNOTBEBILLED_ASTHESTATUSISPENDING_PROCEEDINGWILLJUSTSAVETHEORDERANDNOTTHEBILL_AREYOUSUREYOUWANTTOPROCEED_() As String
        Get
            Return ResourceManager.GetString("REMODELWILLNOTBEBILLED,ASTHESTATUSISPENDING.PROCEEDINGWILLJUSTSAVETHEORDERANDNOTTHEBILL,AREY" & _
                    "OUSUREYOUWANTTOPROCEED?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMOVELASTHF() As String
        Get
            Return ResourceManager.GetString("REMOVELASTHF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMOVELASTHOTFIX() As String
        Get
            Return ResourceManager.GetString("REMOVELASTHOTFIX", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REMOVELINK() As String
        Get
            Return ResourceManager.GetString("REMOVELINK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RENEW() As String
        Get
            Return ResourceManager.GetString("RENEW", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_AUTO_SUPP_GOLD_CALC() As String
        Get
            Return ResourceManager.GetString("REPAIR_AUTO_SUPP_GOLD_CALC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_CUSTOMORDER() As String
        Get
            Return ResourceManager.GetString("REPAIR/CUSTOMORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_CUSTOMORDERDETAILS() As String
        Get
            Return ResourceManager.GetString("REPAIR/CUSTOMORDERDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_CUSTOMORDERS() As String
        Get
            Return ResourceManager.GetString("REPAIR/CUSTOMORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_CUSTOMORDERS_SERVICEDETAILS() As String
        Get
            Return ResourceManager.GetString("REPAIR/CUSTOMORDERS-SERVICEDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_CUSTOMORDERS_SUPPLIERTRACKING() As String
        Get
            Return ResourceManager.GetString("REPAIR/CUSTOMORDERS-SUPPLIERTRACKING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_ORDER_DIRECTORY() As String
        Get
            Return ResourceManager.GetString("REPAIR_ORDER_DIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_PRINT_TAG_AUTOMATIC() As String
        Get
            Return ResourceManager.GetString("REPAIR_PRINT_TAG_AUTOMATIC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_SERIAL_MANDATORY() As String
        Get
            Return ResourceManager.GetString("REPAIR_SERIAL_MANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_SERVICE_ENABLED() As String
        Get
            Return ResourceManager.GetString("REPAIR_SERVICE_ENABLED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_SMS_AUTOMATIC() As String
        Get
            Return ResourceManager.GetString("REPAIR_SMS_AUTOMATIC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIR_TAG_PRINT_AUTOMATIC() As String
        Get
            Return ResourceManager.GetString("REPAIR_TAG_PRINT_AUTOMATIC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRCATEGORY() As String
        Get
            Return ResourceManager.GetString("REPAIRCATEGORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRORDERDEFAULTS_ID() As String
        Get
            Return ResourceManager.GetString("REPAIRORDERDEFAULTS_ID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRORDERHIGHLIGHTDAYS() As String
        Get
            Return ResourceManager.GetString("REPAIRORDERHIGHLIGHTDAYS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRORDERS() As String
        Get
            Return ResourceManager.GetString("REPAIRORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRORDERSMSTEMPLATE() As String
        Get
            Return ResourceManager.GetString("REPAIRORDERSMSTEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRORDERSMSTEMPLATEUPDATEDSUCCESSFULLY_() As String
        Get
            Return ResourceManager.GetString("REPAIRORDERSMSTEMPLATEUPDATEDSUCCESSFULLY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRORDERWASSUCCESSFULLYREVOKED_() As String
        Get
            Return ResourceManager.GetString("REPAIRORDERWASSUCCESSFULLYREVOKED.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRPRICEUPDATE() As String
        Get
            Return ResourceManager.GetString("REPAIRPRICEUPDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRRECEIPTCOPIES() As String
        Get
            Return ResourceManager.GetString("REPAIRRECEIPTCOPIES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRS() As String
        Get
            Return ResourceManager.GetString("REPAIRS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRS_AUTOMATIC_SUPP_GOLD_CALC() As String
        Get
            Return ResourceManager.GetString("REPAIRS_AUTOMATIC_SUPP_GOLD_CALC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRS_CUSTOMORDERS() As String
        Get
            Return ResourceManager.GetString("REPAIRS/CUSTOMORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRS_CUSTOMORDERSMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("REPAIRS/CUSTOMORDERSMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRS_CUSTOMORDERSREPORT() As String
        Get
            Return ResourceManager.GetString("REPAIRS/CUSTOMORDERSREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRS1() As String
        Get
            Return ResourceManager.GetString("REPAIRS1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRSERIALMANDATORY() As String
        Get
            Return ResourceManager.GetString("REPAIRSERIALMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRSERVICEENABLED() As String
        Get
            Return ResourceManager.GetString("REPAIRSERVICEENABLED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRSERVICES_SUPPLIERMAPPING() As String
        Get
            Return ResourceManager.GetString("REPAIRSERVICES-SUPPLIERMAPPING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRSREPORT() As String
        Get
            Return ResourceManager.GetString("REPAIRSREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRSSLAUPDATEDSUCCESSFULLY__RESTARTALLYOURAPPLICATIONSTOTAKEEFFECT() As String
        Get
            Return ResourceManager.GetString("REPAIRSSLAUPDATEDSUCCESSFULLY!,RESTARTALLYOURAPPLICATIONSTOTAKEEFFECT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRSتصاليح() As String
        Get
            Return ResourceManager.GetString("REPAIRSتصاليح", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPAIRWILLNOTBEBILLED_ASTHESTATUSISPENDING_PROCEEDINGWILLJUSTSAVETHEORDERANDNOTTHEBILL_AREYOUSUREYOUWANTTOPROCEED_() As String
        Get
            Return ResourceManager.GetString("REPAIRWILLNOTBEBILLED,ASTHESTATUSISPENDING.PROCEEDINGWILLJUSTSAVETHEORDERANDNOTTHEBILL,AREY" & _
                    "OUSUREYOUWANTTOPROCEED?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPLACE_SALES_DESCRIPTION_BY_CATEGORYSETTOOFF_() As String
        Get
            Return ResourceManager.GetString("REPLACE_SALES_DESCRIPTION_BY_CATEGORYSETTOOFF!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPLACE_SALES_DESCRIPTION_BY_CATEGORYSETTOON_() As String
        Get
            Return ResourceManager.GetString("REPLACE_SALES_DESCRIPTION_BY_CATEGORYSETTOON!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPLACESALESDESCRIPTIONBYCATEGORY() As String
        Get
            Return ResourceManager.GetString("REPLACESALESDESCRIPTIONBYCATEGORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPLACESALESDESCRIPTIONBYCATEGORYOFF() As String
        Get
            Return ResourceManager.GetString("REPLACESALESDESCRIPTIONBYCATEGORYOFF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPLACESALESDESCRIPTIONBYCATEGORYON() As String
        Get
            Return ResourceManager.GetString("REPLACESALESDESCRIPTIONBYCATEGORYON", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPLACESALESDESCRIPTIONBYCATEGORYUPDATEDTO() As String
        Get
            Return ResourceManager.GetString("REPLACESALESDESCRIPTIONBYCATEGORYUPDATEDTO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPORT() As String
        Get
            Return ResourceManager.GetString("REPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPORTALLTRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("REPORTALLTRANSACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPORTS() As String
        Get
            Return ResourceManager.GetString("REPORTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPORTSMENU() As String
        Get
            Return ResourceManager.GetString("REPORTSMENU", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPORTWITHIMAGES() As String
        Get
            Return ResourceManager.GetString("REPORTWITHIMAGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPRINT() As String
        Get
            Return ResourceManager.GetString("REPRINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPRINT_REVIEWORDERS() As String
        Get
            Return ResourceManager.GetString("REPRINT/REVIEWORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPRINTORDERRETURN() As String
        Get
            Return ResourceManager.GetString("REPRINTORDERRETURN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPRINTSETTINGORDER() As String
        Get
            Return ResourceManager.GetString("REPRINTSETTINGORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPRINTSLIP() As String
        Get
            Return ResourceManager.GetString("REPRINTSLIP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPROCESSPENDINGSMS() As String
        Get
            Return ResourceManager.GetString("REPROCESSPENDINGSMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REPROCESSPENIDNGSMS() As String
        Get
            Return ResourceManager.GetString("REPROCESSPENIDNGSMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REQUESTEDQTYCAN_TBEREFUNDED_CHECKIFTHEQTYISGREATERTHANTHEQTYSOLD() As String
        Get
            Return ResourceManager.GetString("REQUESTEDQTYCAN'TBEREFUNDED,CHECKIFTHEQTYISGREATERTHANTHEQTYSOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REQUESTOTP() As String
        Get
            Return ResourceManager.GetString("REQUESTOTP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REQUESTOTP1() As String
        Get
            Return ResourceManager.GetString("REQUESTOTP1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REQUESTOTP2() As String
        Get
            Return ResourceManager.GetString("REQUESTOTP2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REQUIRESAPPROVAL() As String
        Get
            Return ResourceManager.GetString("REQUIRESAPPROVAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESET() As String
        Get
            Return ResourceManager.GetString("RESET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESETACCOUNT() As String
        Get
            Return ResourceManager.GetString("RESETACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESETACCOUNTBALANCE() As String
        Get
            Return ResourceManager.GetString("RESETACCOUNTBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESETCLIENTACCOUNTBALANCE() As String
        Get
            Return ResourceManager.GetString("RESETCLIENTACCOUNTBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESETDATE() As String
        Get
            Return ResourceManager.GetString("RESETDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESETWASSUCCESSFUL() As String
        Get
            Return ResourceManager.GetString("RESETWASSUCCESSFUL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESOURCE() As String
        Get
            Return ResourceManager.GetString("RESOURCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESTOREDELETEDINVENTORY() As String
        Get
            Return ResourceManager.GetString("RESTOREDELETEDINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESTOREDELETEDSALESORDERS() As String
        Get
            Return ResourceManager.GetString("RESTOREDELETEDSALESORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESTOREDELETEDWAREHOUSES() As String
        Get
            Return ResourceManager.GetString("RESTOREDELETEDWAREHOUSES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESTOREORDER() As String
        Get
            Return ResourceManager.GetString("RESTOREORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RESULT() As String
        Get
            Return ResourceManager.GetString("RESULT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETAILCLIENT() As String
        Get
            Return ResourceManager.GetString("RETAILCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETRIEVE() As String
        Get
            Return ResourceManager.GetString("RETRIEVE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETRIEVE_RAPPAPORT_PRICE_AUTOMATICALLY() As String
        Get
            Return ResourceManager.GetString("RETRIEVE_RAPPAPORT_PRICE_AUTOMATICALLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETRIEVEAGAIN() As String
        Get
            Return ResourceManager.GetString("RETRIEVEAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETRIEVEEMPLOYEESALARIES() As String
        Get
            Return ResourceManager.GetString("RETRIEVEEMPLOYEESALARIES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETRIEVELOSSDETAILS() As String
        Get
            Return ResourceManager.GetString("RETRIEVELOSSDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETRIEVETOTALVALIDATEDALL() As String
        Get
            Return ResourceManager.GetString("RETRIEVETOTALVALIDATEDALL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETRIEVETOTALVALIDATEDGOLD() As String
        Get
            Return ResourceManager.GetString("RETRIEVETOTALVALIDATEDGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETRIEVETOTALVALUE() As String
        Get
            Return ResourceManager.GetString("RETRIEVETOTALVALUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURN_() As String
        Get
            Return ResourceManager.GetString("RETURN#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNALLITEMSTOSTOCK() As String
        Get
            Return ResourceManager.GetString("RETURNALLITEMSTOSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNCANCELLATIONSUCCESSFULLYDONE_() As String
        Get
            Return ResourceManager.GetString("RETURNCANCELLATIONSUCCESSFULLYDONE.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNDATE() As String
        Get
            Return ResourceManager.GetString("RETURNDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNDEFAULTWAREHOUSE() As String
        Get
            Return ResourceManager.GetString("RETURNDEFAULTWAREHOUSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNDEFAULTWAREHOUSEUPDATEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("RETURNDEFAULTWAREHOUSEUPDATEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNFROMEMPLOYEE() As String
        Get
            Return ResourceManager.GetString("RETURNFROMEMPLOYEE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNINGITEMS() As String
        Get
            Return ResourceManager.GetString("RETURNINGITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNITEM() As String
        Get
            Return ResourceManager.GetString("RETURNITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNORDER() As String
        Get
            Return ResourceManager.GetString("RETURNORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNQTY_SELLQTY() As String
        Get
            Return ResourceManager.GetString("RETURNQTY/SELLQTY", resourceCulture)
        End Get
    End Property
End Class
