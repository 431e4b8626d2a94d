Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property PRICE2() As String
        Get
            Return ResourceManager.GetString("PRICE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE3() As String
        Get
            Return ResourceManager.GetString("PRICE3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("PRICECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICECHANGECOMPLETEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("PRICECHANGECOMPLETEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICECHECK() As String
        Get
            Return ResourceManager.GetString("PRICECHECK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICEIS0_AREYOUSUREYOUWANTTORETURN_() As String
        Get
            Return ResourceManager.GetString("PRICEIS0!AREYOUSUREYOUWANTTORETURN?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICEPERCARAT() As String
        Get
            Return ResourceManager.GetString("PRICEPERCARAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICEPERCARATISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PRICEPERCARATISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICEPERGRAM_18K_() As String
        Get
            Return ResourceManager.GetString("PRICEPERGRAM(18K)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICEPERGRAM_18K_1() As String
        Get
            Return ResourceManager.GetString("PRICEPERGRAM(18K)1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICEPERGRAMATSALESPURITY() As String
        Get
            Return ResourceManager.GetString("PRICEPERGRAMATSALESPURITY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICERANGE() As String
        Get
            Return ResourceManager.GetString("PRICERANGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICERANGEOFSTOCKQTYPERCATEGORY() As String
        Get
            Return ResourceManager.GetString("PRICERANGEOFSTOCKQTYPERCATEGORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICERANGEOFSTOCKQTYPERCATEGORY1() As String
        Get
            Return ResourceManager.GetString("PRICERANGEOFSTOCKQTYPERCATEGORY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICESIN() As String
        Get
            Return ResourceManager.GetString("PRICESIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICESIN1() As String
        Get
            Return ResourceManager.GetString("PRICESIN1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICESIN2() As String
        Get
            Return ResourceManager.GetString("PRICESIN2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICESINSECCURR() As String
        Get
            Return ResourceManager.GetString("PRICESINSECCURR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICESINSECONDARYCURR() As String
        Get
            Return ResourceManager.GetString("PRICESINSECONDARYCURR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICESUPDATEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("PRICESUPDATEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICETTC() As String
        Get
            Return ResourceManager.GetString("PRICETTC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICING() As String
        Get
            Return ResourceManager.GetString("PRICING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRIMARY() As String
        Get
            Return ResourceManager.GetString("PRIMARY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRIMARYCURRENCY() As String
        Get
            Return ResourceManager.GetString("PRIMARYCURRENCY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT() As String
        Get
            Return ResourceManager.GetString("PRINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT__CLOSE() As String
        Get
            Return ResourceManager.GetString("PRINT&&CLOSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT_ALL_ITEMS_IN_THE_GRID() As String
        Get
            Return ResourceManager.GetString("PRINT_ALL_ITEMS_IN_THE_GRID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT_CERTIFICATE() As String
        Get
            Return ResourceManager.GetString("PRINT_CERTIFICATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT_DOUBLE_INVOICE() As String
        Get
            Return ResourceManager.GetString("PRINT_DOUBLE_INVOICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT_EXTERNAL() As String
        Get
            Return ResourceManager.GetString("PRINT_EXTERNAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT_EXTERNAL_LOCATION() As String
        Get
            Return ResourceManager.GetString("PRINT_EXTERNAL_LOCATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT_INVOICE() As String
        Get
            Return ResourceManager.GetString("PRINT_INVOICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT_INVOICE_A4() As String
        Get
            Return ResourceManager.GetString("PRINT_INVOICE_A4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT_OLD_TAGS() As String
        Get
            Return ResourceManager.GetString("PRINT_OLD_TAGS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT_PAYMENT_VOUCHER() As String
        Get
            Return ResourceManager.GetString("PRINT_PAYMENT_VOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT_RECEIPT_VOUCHER() As String
        Get
            Return ResourceManager.GetString("PRINT_RECEIPT_VOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINT2COPIES() As String
        Get
            Return ResourceManager.GetString("PRINT2COPIES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTA4() As String
        Get
            Return ResourceManager.GetString("PRINTA4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTA41() As String
        Get
            Return ResourceManager.GetString("PRINTA41", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTALLDATAINTHEGRID() As String
        Get
            Return ResourceManager.GetString("PRINTALLDATAINTHEGRID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTALLTRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("PRINTALLTRANSACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTAPPRAISAL() As String
        Get
            Return ResourceManager.GetString("PRINTAPPRAISAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTBARCODE() As String
        Get
            Return ResourceManager.GetString("PRINTBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTBARCODEFROMPRN() As String
        Get
            Return ResourceManager.GetString("PRINTBARCODEFROMPRN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTBARCODEFROMPRNFROMFUNCTION() As String
        Get
            Return ResourceManager.GetString("PRINTBARCODEFROMPRNFROMFUNCTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTBARCODERETURN() As String
        Get
            Return ResourceManager.GetString("PRINTBARCODERETURN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTBARCODES() As String
        Get
            Return ResourceManager.GetString("PRINTBARCODES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTCATALOG() As String
        Get
            Return ResourceManager.GetString("PRINTCATALOG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTCATALOG_GOLD__SILVER_() As String
        Get
            Return ResourceManager.GetString("PRINTCATALOG(GOLD&&SILVER)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTCATALOG_LITE_() As String
        Get
            Return ResourceManager.GetString("PRINTCATALOG(LITE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTCATALOGTEMPLATE_CUSTOMS_() As String
        Get
            Return ResourceManager.GetString("PRINTCATALOGTEMPLATE(CUSTOMS)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTCATALOGTEMPLATE_WHOLESALE_() As String
        Get
            Return ResourceManager.GetString("PRINTCATALOGTEMPLATE(WHOLESALE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTCATALOGTEMPLATE2() As String
        Get
            Return ResourceManager.GetString("PRINTCATALOGTEMPLATE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTCERTIFICATE() As String
        Get
            Return ResourceManager.GetString("PRINTCERTIFICATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTCONSA4() As String
        Get
            Return ResourceManager.GetString("PRINTCONSA4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTCONSRECEIPT() As String
        Get
            Return ResourceManager.GetString("PRINTCONSRECEIPT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTCOSTPRICE() As String
        Get
            Return ResourceManager.GetString("PRINTCOSTPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTDATASHEET() As String
        Get
            Return ResourceManager.GetString("PRINTDATASHEET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTEMPTYIMAGE() As String
        Get
            Return ResourceManager.GetString("PRINTEMPTYIMAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTERS_CAMERA_BALANCESETUP() As String
        Get
            Return ResourceManager.GetString("PRINTERS/CAMERA/BALANCESETUP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTGOLDINVENTORY() As String
        Get
            Return ResourceManager.GetString("PRINTGOLDINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTIMAGECATALOG() As String
        Get
            Return ResourceManager.GetString("PRINTIMAGECATALOG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTIMAGESCATALOG() As String
        Get
            Return ResourceManager.GetString("PRINTIMAGESCATALOG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTINSTALMENT() As String
        Get
            Return ResourceManager.GetString("PRINTINSTALMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTINVA4() As String
        Get
            Return ResourceManager.GetString("PRINTINVA4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTINVENTORYCATALOG() As String
        Get
            Return ResourceManager.GetString("PRINTINVENTORYCATALOG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTINVOICE() As String
        Get
            Return ResourceManager.GetString("PRINTINVOICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTINVOICEA4() As String
        Get
            Return ResourceManager.GetString("PRINTINVOICEA4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTINVRECEIPT() As String
        Get
            Return ResourceManager.GetString("PRINTINVRECEIPT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTINVRECEIPT2() As String
        Get
            Return ResourceManager.GetString("PRINTINVRECEIPT2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTINVTEST() As String
        Get
            Return ResourceManager.GetString("PRINTINVTEST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTITEMSHEET() As String
        Get
            Return ResourceManager.GetString("PRINTITEMSHEET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTLABEL() As String
        Get
            Return ResourceManager.GetString("PRINTLABEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTLABELINSECONDARYCURRENCY() As String
        Get
            Return ResourceManager.GetString("PRINTLABELINSECONDARYCURRENCY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTLISTING() As String
        Get
            Return ResourceManager.GetString("PRINTLISTING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTLISTINGCOST() As String
        Get
            Return ResourceManager.GetString("PRINTLISTINGCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTLISTINGRETAIL() As String
        Get
            Return ResourceManager.GetString("PRINTLISTINGRETAIL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTLISTINGRETAILNOPRICE() As String
        Get
            Return ResourceManager.GetString("PRINTLISTINGRETAILNOPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTMONEY__GOLD() As String
        Get
            Return ResourceManager.GetString("PRINTMONEY&&GOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTNOIMAGE() As String
        Get
            Return ResourceManager.GetString("PRINTNOIMAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTNOTE() As String
        Get
            Return ResourceManager.GetString("PRINTNOTE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTOLDTAGS() As String
        Get
            Return ResourceManager.GetString("PRINTOLDTAGS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTONCARD() As String
        Get
            Return ResourceManager.GetString("PRINTONCARD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTONCARDWITHPRICE() As String
        Get
            Return ResourceManager.GetString("PRINTONCARDWITHPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTONTAG() As String
        Get
            Return ResourceManager.GetString("PRINTONTAG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTORDER() As String
        Get
            Return ResourceManager.GetString("PRINTORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTP__L() As String
        Get
            Return ResourceManager.GetString("PRINTP&&L", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTPAYMENTVOUCHER() As String
        Get
            Return ResourceManager.GetString("PRINTPAYMENTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTPRODSHEET() As String
        Get
            Return ResourceManager.GetString("PRINTPRODSHEET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTRECEIPT() As String
        Get
            Return ResourceManager.GetString("PRINTRECEIPT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTRECEIPTVOUCHER() As String
        Get
            Return ResourceManager.GetString("PRINTRECEIPTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTREPORT() As String
        Get
            Return ResourceManager.GetString("PRINTREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTTEMPLATE2() As String
        Get
            Return ResourceManager.GetString("PRINTTEMPLATE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTTEMPLATE21() As String
        Get
            Return ResourceManager.GetString("PRINTTEMPLATE21", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTTEMPLATE3() As String
        Get
            Return ResourceManager.GetString("PRINTTEMPLATE3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTTEMPLATE4() As String
        Get
            Return ResourceManager.GetString("PRINTTEMPLATE4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTTRANSACTION() As String
        Get
            Return ResourceManager.GetString("PRINTTRANSACTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTTRANSFERORDER() As String
        Get
            Return ResourceManager.GetString("PRINTTRANSFERORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRINTXCOPIES() As String
        Get
            Return ResourceManager.GetString("PRINTXCOPIES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROCEED() As String
        Get
            Return ResourceManager.GetString("PROCEED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROCEEDWITHINPUT() As String
        Get
            Return ResourceManager.GetString("PROCEEDWITHINPUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROD_MODULE2_CONVERT_995() As String
        Get
            Return ResourceManager.GetString("PROD_MODULE2_CONVERT_995", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROD_MODULE2_CONVERT_9951() As String
        Get
            Return ResourceManager.GetString("PROD_MODULE2_CONVERT_9951", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROD_MODULE2_CONVERT_9952() As String
        Get
            Return ResourceManager.GetString("PROD_MODULE2_CONVERT_9952", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODIN_OUTDIFFERENCE() As String
        Get
            Return ResourceManager.GetString("PRODIN/OUTDIFFERENCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCT() As String
        Get
            Return ResourceManager.GetString("PRODUCT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCT_DESCRIPTION() As String
        Get
            Return ResourceManager.GetString("PRODUCT/DESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCT_SERVICES() As String
        Get
            Return ResourceManager.GetString("PRODUCT/SERVICES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("PRODUCTALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTAVAILABLESMS() As String
        Get
            Return ResourceManager.GetString("PRODUCTAVAILABLESMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTCODE() As String
        Get
            Return ResourceManager.GetString("PRODUCTCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTCREATIONDATE() As String
        Get
            Return ResourceManager.GetString("PRODUCTCREATIONDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTDESCRIPTION() As String
        Get
            Return ResourceManager.GetString("PRODUCTDESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTDETAILSAREMANDATORY() As String
        Get
            Return ResourceManager.GetString("PRODUCTDETAILSAREMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTDETAILSSUCCESSFULLYUPDATED() As String
        Get
            Return ResourceManager.GetString("PRODUCTDETAILSSUCCESSFULLYUPDATED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTDETAILTYPE() As String
        Get
            Return ResourceManager.GetString("PRODUCTDETAILTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTFILTER() As String
        Get
            Return ResourceManager.GetString("PRODUCTFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTION() As String
        Get
            Return ResourceManager.GetString("PRODUCTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTION_MULTIPLE_QTY_HANDLING() As String
        Get
            Return ResourceManager.GetString("PRODUCTION_MULTIPLE_QTY_HANDLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTION_ORDER_DIRECTORY() As String
        Get
            Return ResourceManager.GetString("PRODUCTION_ORDER_DIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTION_REPAIR_CUSTOMORDERS() As String
        Get
            Return ResourceManager.GetString("PRODUCTION&REPAIR/CUSTOMORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTION_REPAIR_CUSTOMORDERS1() As String
        Get
            Return ResourceManager.GetString("PRODUCTION&REPAIR/CUSTOMORDERS1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTION_REPAIRSSLA() As String
        Get
            Return ResourceManager.GetString("PRODUCTION/REPAIRSSLA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTION_SERVICEDETAILS() As String
        Get
            Return ResourceManager.GetString("PRODUCTION-SERVICEDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONCONVERTTO995() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONCONVERTTO995", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONCONVERTTO9951() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONCONVERTTO9951", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONCONVERTTO9952() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONCONVERTTO9952", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONDESCRIPTION() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONDESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONIN_OUTAUTOPRINTSLIP() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONIN/OUTAUTOPRINTSLIP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONIN_OUTAUTOPRINTSLIPISSETTO() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONIN/OUTAUTOPRINTSLIPISSETTO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONIN_OUTENABLETRANSFERBETWEENSUPPLIERS() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONIN/OUTENABLETRANSFERBETWEENSUPPLIERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONITEMSGEMSDETAILSFROMSALES() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONITEMSGEMSDETAILSFROMSALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONLOSSTYPE() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONLOSSTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONMODULE2() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONMODULE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONORDER() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONORDERDEFAULTS_ID() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONORDERDEFAULTS_ID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONORDERDETAILS() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONORDERDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONORDERS() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONORDERS_FINISHED() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONORDERS-FINISHED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONORDERS_STOCK() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONORDERS-STOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONORDERWASSUCCESSFULLYREVOKED_() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONORDERWASSUCCESSFULLYREVOKED.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONRECEPTION() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONRECEPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONREPORT() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONSERVICES_SUPPLIERMAPPING() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONSERVICES-SUPPLIERMAPPING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONSLAUPDATEDSUCCESSFULLY__RESTARTALLYOURAPPLICATIONSTOTAKEEFFECT() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONSLAUPDATEDSUCCESSFULLY!,RESTARTALLYOURAPPLICATIONSTOTAKEEFFECT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONTRANSACTIONVSINVENTORY() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONTRANSACTIONVSINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTIONTRANSACTIONVSSUPPLIERBALANCE() As String
        Get
            Return ResourceManager.GetString("PRODUCTIONTRANSACTIONVSSUPPLIERBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PRODUCTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTLOSSBENEFIT() As String
        Get
            Return ResourceManager.GetString("PRODUCTLOSSBENEFIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTNAME() As String
        Get
            Return ResourceManager.GetString("PRODUCTNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTNAMEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PRODUCTNAMEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTSTATUS() As String
        Get
            Return ResourceManager.GetString("PRODUCTSTATUS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTSTATUSISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PRODUCTSTATUSISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTTITLE() As String
        Get
            Return ResourceManager.GetString("PRODUCTTITLE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRODUCTTYPE() As String
        Get
            Return ResourceManager.GetString("PRODUCTTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROFILEALREADYEXIST() As String
        Get
            Return ResourceManager.GetString("PROFILEALREADYEXIST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROFILENAMEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PROFILENAMEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROFILENOTCONFIGURED_CONTACTYOUADMIN() As String
        Get
            Return ResourceManager.GetString("PROFILENOTCONFIGURED;CONTACTYOUADMIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROFILENOTPROPERLYCONFIGURED_CONTACTYOURADMIN() As String
        Get
            Return ResourceManager.GetString("PROFILENOTPROPERLYCONFIGURED,CONTACTYOURADMIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROFILESELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PROFILESELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROFILESMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("PROFILESMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROFIT() As String
        Get
            Return ResourceManager.GetString("PROFIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROFIT_() As String
        Get
            Return ResourceManager.GetString("PROFIT%", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROMPT() As String
        Get
            Return ResourceManager.GetString("PROMPT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PROVIDEDQTYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PROVIDEDQTYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURCHASE_() As String
        Get
            Return ResourceManager.GetString("PURCHASE#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURCHASEAMT_CT() As String
        Get
            Return ResourceManager.GetString("PURCHASEAMT/CT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURCHASEAMT_CT1() As String
        Get
            Return ResourceManager.GetString("PURCHASEAMT/CT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURCHASEFROMSUPPLIER() As String
        Get
            Return ResourceManager.GetString("PURCHASEFROMSUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURCHASEFROMSUPPLIER_DETAILED() As String
        Get
            Return ResourceManager.GetString("PURCHASEFROMSUPPLIER-DETAILED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURCHASEFROMSUPPLIER_DYNAMIC() As String
        Get
            Return ResourceManager.GetString("PURCHASEFROMSUPPLIER-DYNAMIC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURCHASEORDERS() As String
        Get
            Return ResourceManager.GetString("PURCHASEORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURCHASEORDERSUCCESSFULLYSAVED() As String
        Get
            Return ResourceManager.GetString("PURCHASEORDERSUCCESSFULLYSAVED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURCHASESUCCESSFULLYSAVED() As String
        Get
            Return ResourceManager.GetString("PURCHASESUCCESSFULLYSAVED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURITY() As String
        Get
            Return ResourceManager.GetString("PURITY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURITY_TYPE() As String
        Get
            Return ResourceManager.GetString("PURITY/TYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURITYISMANDATORY__() As String
        Get
            Return ResourceManager.GetString("PURITYISMANDATORY!!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PURPOSEFORVALUATION_REMARKS() As String
        Get
            Return ResourceManager.GetString("PURPOSEFORVALUATION/REMARKS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PUSHEDSUCCESSFULLY_() As String
        Get
            Return ResourceManager.GetString("PUSHEDSUCCESSFULLY.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PUSHITEMSTOWEBSITE() As String
        Get
            Return ResourceManager.GetString("PUSHITEMSTOWEBSITE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PUSHITEMSTOWEBSITEFEATUREIS() As String
        Get
            Return ResourceManager.GetString("PUSHITEMSTOWEBSITEFEATUREIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PUSHSTATUSONLINE() As String
        Get
            Return ResourceManager.GetString("PUSHSTATUSONLINE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PUSHTOONLINEORDER() As String
        Get
            Return ResourceManager.GetString("PUSHTOONLINEORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PUSHTOSALES() As String
        Get
            Return ResourceManager.GetString("PUSHTOSALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PUSHTOSHOPIFY() As String
        Get
            Return ResourceManager.GetString("PUSHTOSHOPIFY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PUSHTOVALUATION() As String
        Get
            Return ResourceManager.GetString("PUSHTOVALUATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QBCONNECT() As String
        Get
            Return ResourceManager.GetString("QBCONNECT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QRCODE() As String
        Get
            Return ResourceManager.GetString("QRCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTY() As String
        Get
            Return ResourceManager.GetString("QTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTY_() As String
        Get
            Return ResourceManager.GetString("QTY:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property QTY_0() As String
        Get
            Return ResourceManager.GetString("QTY>0", resourceCulture)
        End Get
    End Property

End Class
