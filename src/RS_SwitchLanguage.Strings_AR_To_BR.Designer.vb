Option Strict On
Option Explicit On


Partial Class RS_SwitchLanguage

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOSETTLETHEORDERBYUSING() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOSETTLETHEORDERBYUSING", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOSETTLETHEORDERINVISA_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOSETTLETHEORDERINVISA?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOSHOWTHISTRANSACTION_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOSHOWTHISTRANSACTION?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATE_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATE?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATE_1() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATE?1", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN10ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN10ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN11ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN11ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN12ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN12ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN13ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN13ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN14ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN14ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN1ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN1ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN2ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN2ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN3ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN3ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN4ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN4ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN5ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN5ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN6ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN6ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN7ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN7ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN8ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN8ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATECOLUMN9ENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATECOLUMN9ENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEACCOUNTENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEACCOUNTENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEAPPRAISAL_REMARKSENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEAPPRAISAL_REMARKSENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEBANKENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEBANKENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHECARDENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHECARDENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHECATEGORYENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHECATEGORYENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHECLARITYENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHECLARITYENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHECOLLECTIONENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHECOLLECTIONENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHECOLORENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHECOLORENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHECUTENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHECUTENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEDELETETHESELECTEDITEM_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEDELETETHESELECTEDITEM?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEDESCRIPTIONENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEDESCRIPTIONENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEEMPLOYEEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEEMPLOYEEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEENTRY_1() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEENTRY?1", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEEXCHANGERATE_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEEXCHANGERATE?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEEXPENSEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEEXPENSEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEGROUPENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEGROUPENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEITEMENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEITEMENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHELOCATIONENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHELOCATIONENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHELOSS_TYPEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHELOSS_TYPEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHENAMEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHENAMEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEORIGINENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEORIGINENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEPREFIXENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEPREFIXENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEPRINTERSCONFIGURATION_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEPRINTERSCONFIGURATION?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEPRODUCTENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEPRODUCTENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEPRODUCTIONORDERENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEPRODUCTIONORDERENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEQUOTEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEQUOTEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHERETURNTHESELECTEDITEMTOPENDINGORDERS_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHERETURNTHESELECTEDITEMTOPENDINGORDERS?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHESELECTEDENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHESELECTEDENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHESELECTEDORDERITEM_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHESELECTEDORDERITEM?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHESELECTEDPRICE_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHESELECTEDPRICE?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHESELLINGPRICES_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHESELLINGPRICES?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHESHAPEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHESHAPEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHESIZEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHESIZEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHESOURCEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHESOURCEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHESPECIAL_ORDERENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHESPECIAL_ORDERENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHETYPE_STONEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHETYPE_STONEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHETYPEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHETYPEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHEWAREHOUSEENTRY_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHEWAREHOUSEENTRY?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHISACCOUNT_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHISACCOUNT?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHISCLIENT_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHISCLIENT?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOUPDATETHISSUPPLIER_() As String
    Get
      Return ResourceManager.GetString("AREYOUSUREYOUWANTTOUPDATETHISSUPPLIER?", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property ASSIGNHERE() As String
    Get
      Return ResourceManager.GetString("ASSIGNHERE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property ATTENDANCELOG() As String
    Get
      Return ResourceManager.GetString("ATTENDANCELOG", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property ATTENDANCEMANAGEMENT() As String
    Get
      Return ResourceManager.GetString("ATTENDANCEMANAGEMENT", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property ATTENDANCEREPORT() As String
    Get
      Return ResourceManager.GetString("ATTENDANCEREPORT", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property ATTENTION___() As String
    Get
      Return ResourceManager.GetString("ATTENTION!!!", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property ATTENTION_AFTEREDITIMPORTEDGEMSARERETURNEDTOINVENTORY() As String
    Get
      Return ResourceManager.GetString("ATTENTION:AFTEREDITIMPORTEDGEMSARERETURNEDTOINVENTORY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property ATTENTION_AFTEREDITIMPORTEDGOLDARERETURNEDTOINVENTORY() As String
    Get
      Return ResourceManager.GetString("ATTENTION:AFTEREDITIMPORTEDGOLDARERETURNEDTOINVENTORY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property ATTENTION_THESALESDATEISMORETHAN() As String
    Get
      Return ResourceManager.GetString("ATTENTION,THESALESDATEISMORETHAN", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AUTOCHECKSELLSTONEBYPIECE() As String
    Get
      Return ResourceManager.GetString("AUTOCHECKSELLSTONEBYPIECE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AUTODOWNLOADIMAGES() As String
    Get
      Return ResourceManager.GetString("AUTODOWNLOADIMAGES", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AUTODOWNLOADIMAGES1() As String
    Get
      Return ResourceManager.GetString("AUTODOWNLOADIMAGES1", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AUTODOWNLOADIMAGES2() As String
    Get
      Return ResourceManager.GetString("AUTODOWNLOADIMAGES2", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AUTOMATICSKIPCALCULCATIONSAUTOCHECK() As String
    Get
      Return ResourceManager.GetString("AUTOMATICSKIPCALCULCATIONSAUTOCHECK", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AUTOMATICUPDATEAPPLOCATION() As String
    Get
      Return ResourceManager.GetString("AUTOMATICUPDATEAPPLOCATION", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AUTOPRINTRECEIPTATGOLDPURCHASE() As String
    Get
      Return ResourceManager.GetString("AUTOPRINTRECEIPTATGOLDPURCHASE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AVAILABLE() As String
    Get
      Return ResourceManager.GetString("AVAILABLE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AVAILABLEQTY() As String
    Get
      Return ResourceManager.GetString("AVAILABLEQTY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AVERAGELOSS() As String
    Get
      Return ResourceManager.GetString("AVERAGELOSS", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AVERAGEOUNCE() As String
    Get
      Return ResourceManager.GetString("AVERAGEOUNCE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property AVGWEIGHT() As String
    Get
      Return ResourceManager.GetString("AVGWEIGHT", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property B1() As String
    Get
      Return ResourceManager.GetString("B1", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property B2() As String
    Get
      Return ResourceManager.GetString("B2", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BACK() As String
    Get
      Return ResourceManager.GetString("BACK", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BACKDATEDTRANSACTION() As String
    Get
      Return ResourceManager.GetString("BACKDATEDTRANSACTION", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BACKDATEDTRANSACTION1() As String
    Get
      Return ResourceManager.GetString("BACKDATEDTRANSACTION1", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BACKDATEDTRANSACTION2() As String
    Get
      Return ResourceManager.GetString("BACKDATEDTRANSACTION2", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BACKTOGOLD() As String
    Get
      Return ResourceManager.GetString("BACKTOGOLD", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BALANCE() As String
    Get
      Return ResourceManager.GetString("BALANCE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BALANCE1() As String
    Get
      Return ResourceManager.GetString("BALANCE1", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BALANCE995() As String
    Get
      Return ResourceManager.GetString("BALANCE995", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BALANCECHEQUES() As String
    Get
      Return ResourceManager.GetString("BALANCECHEQUES", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BALANCECOMPORT() As String
    Get
      Return ResourceManager.GetString("BALANCECOMPORT", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BALANCEGOLD() As String
    Get
      Return ResourceManager.GetString("BALANCEGOLD", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BALANCEMAIN() As String
    Get
      Return ResourceManager.GetString("BALANCEMAIN", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BALANCEMONEY() As String
    Get
      Return ResourceManager.GetString("BALANCEMONEY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BALANCESECONDARY() As String
    Get
      Return ResourceManager.GetString("BALANCESECONDARY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BANK() As String
    Get
      Return ResourceManager.GetString("BANK", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BANKACCOUNT() As String
    Get
      Return ResourceManager.GetString("BANKACCOUNT", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BANKACCOUNTHISTORY() As String
    Get
      Return ResourceManager.GetString("BANKACCOUNTHISTORY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BANKACCOUNTISMANDATORY() As String
    Get
      Return ResourceManager.GetString("BANKACCOUNTISMANDATORY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BANKACCOUNTS() As String
    Get
      Return ResourceManager.GetString("BANKACCOUNTS", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BANKALREADYEXISTS_() As String
    Get
      Return ResourceManager.GetString("BANKALREADYEXISTS!", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BANKCANNOTBEEMPTY() As String
    Get
      Return ResourceManager.GetString("BANKCANNOTBEEMPTY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BANKNAME() As String
    Get
      Return ResourceManager.GetString("BANKNAME", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BANKS() As String
    Get
      Return ResourceManager.GetString("BANKS", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BANKSELECTIONISMANDATORY() As String
    Get
      Return ResourceManager.GetString("BANKSELECTIONISMANDATORY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODE() As String
    Get
      Return ResourceManager.GetString("BARCODE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODE_() As String
    Get
      Return ResourceManager.GetString("BARCODE#", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODE_EXCHANGE() As String
    Get
      Return ResourceManager.GetString("BARCODE_EXCHANGE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODE_LABEL() As String
    Get
      Return ResourceManager.GetString("BARCODE_LABEL", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODE_LABEL_DIAMOND() As String
    Get
      Return ResourceManager.GetString("BARCODE_LABEL_DIAMOND", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODE_LABEL_DIAMOND2() As String
    Get
      Return ResourceManager.GetString("BARCODE_LABEL_DIAMOND2", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODE_LABEL_PRODUCTION() As String
    Get
      Return ResourceManager.GetString("BARCODE_LABEL_PRODUCTION", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODE_LABEL_REPAIRS() As String
    Get
      Return ResourceManager.GetString("BARCODE_LABEL_REPAIRS", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODE_LABEL_STONE() As String
    Get
      Return ResourceManager.GetString("BARCODE_LABEL_STONE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODE_PRINT_FROM() As String
    Get
      Return ResourceManager.GetString("BARCODE_PRINT_FROM", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODE_PRINT_MODE() As String
    Get
      Return ResourceManager.GetString("BARCODE_PRINT_MODE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEALREADYEXISTS_GOTOINVENTORYMAINTENANCEFORANYREQUIREDUPDATE() As String
    Get
      Return ResourceManager.GetString("BARCODEALREADYEXISTS,GOTOINVENTORYMAINTENANCEFORANYREQUIREDUPDATE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEALREADYEXISTS_UPDATETHEITEMFROMINVENTORYMAINTENANCE() As String
    Get
      Return ResourceManager.GetString("BARCODEALREADYEXISTS.UPDATETHEITEMFROMINVENTORYMAINTENANCE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEDOESN_TEXIST() As String
    Get
      Return ResourceManager.GetString("BARCODEDOESN'TEXIST", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEEXCHANGE() As String
    Get
      Return ResourceManager.GetString("BARCODEEXCHANGE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEFILTER() As String
    Get
      Return ResourceManager.GetString("BARCODEFILTER", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEISMANDATORY() As String
    Get
      Return ResourceManager.GetString("BARCODEISMANDATORY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEISMANDATORY_() As String
    Get
      Return ResourceManager.GetString("BARCODEISMANDATORY!", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODELABELRETURN() As String
    Get
      Return ResourceManager.GetString("BARCODELABELRETURN", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODELAYOUTCONTROL() As String
    Get
      Return ResourceManager.GetString("BARCODELAYOUTCONTROL", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODENOTSELECTED_() As String
    Get
      Return ResourceManager.GetString("BARCODENOTSELECTED!", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEPREFIX() As String
    Get
      Return ResourceManager.GetString("BARCODEPREFIX", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEPRINTCUTPREFIX() As String
    Get
      Return ResourceManager.GetString("BARCODEPRINTCUTPREFIX", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEPRINTCUTPREFIXCONTROLIS() As String
    Get
      Return ResourceManager.GetString("BARCODEPRINTCUTPREFIXCONTROLIS", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEPRINTER() As String
    Get
      Return ResourceManager.GetString("BARCODEPRINTER", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEPRINTSTONEDETAILSORDERBY() As String
    Get
      Return ResourceManager.GetString("BARCODEPRINTSTONEDETAILSORDERBY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BARCODEWASUPDATED_REPEATTHEOPERATION_() As String
    Get
      Return ResourceManager.GetString("BARCODEWASUPDATED.REPEATTHEOPERATION!", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BASEURL() As String
    Get
      Return ResourceManager.GetString("BASEURL", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BASICSALARY() As String
    Get
      Return ResourceManager.GetString("BASICSALARY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BAUDRATE() As String
    Get
      Return ResourceManager.GetString("BAUDRATE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BC() As String
    Get
      Return ResourceManager.GetString("BC", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BESTMATCHFROMDB() As String
    Get
      Return ResourceManager.GetString("BESTMATCHFROMDB", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BETWEEN() As String
    Get
      Return ResourceManager.GetString("BETWEEN", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BILL_REPAIRS() As String
    Get
      Return ResourceManager.GetString("BILL_REPAIRS", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BILLINGSUMMARY() As String
    Get
      Return ResourceManager.GetString("BILLINGSUMMARY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BILLITEM() As String
    Get
      Return ResourceManager.GetString("BILLITEM", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BILLREPAIRS() As String
    Get
      Return ResourceManager.GetString("BILLREPAIRS", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BIRTHDAYDATE() As String
    Get
      Return ResourceManager.GetString("BIRTHDAYDATE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BIRTHDAYFLAG() As String
    Get
      Return ResourceManager.GetString("BIRTHDAYFLAG", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BIRTHDAYS_() As String
    Get
      Return ResourceManager.GetString("BIRTHDAYS:", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BIRTHDAYSMSTEMPLATE() As String
    Get
      Return ResourceManager.GetString("BIRTHDAYSMSTEMPLATE", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BIRTHDAYTEMPLATEUPDATEDSUCCESSFULLY_() As String
    Get
      Return ResourceManager.GetString("BIRTHDAYTEMPLATEUPDATEDSUCCESSFULLY!", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BLACK() As String
    Get
      Return ResourceManager.GetString("BLACK", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BLACKDIAMONDS() As String
    Get
      Return ResourceManager.GetString("BLACKDIAMONDS", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BLOCKCLIENT() As String
    Get
      Return ResourceManager.GetString("BLOCKCLIENT", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BLOCKSALESUNDERCOST() As String
    Get
      Return ResourceManager.GetString("BLOCKSALESUNDERCOST", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BOLD() As String
    Get
      Return ResourceManager.GetString("BOLD", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BR1100001_15_() As String
    Get
      Return ResourceManager.GetString("BR1100001-15-", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BRAND() As String
    Get
      Return ResourceManager.GetString("BRAND", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BRAND1() As String
    Get
      Return ResourceManager.GetString("BRAND1", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BRAND2() As String
    Get
      Return ResourceManager.GetString("BRAND2", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BRANDALREADYEXISTS_() As String
    Get
      Return ResourceManager.GetString("BRANDALREADYEXISTS!", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BRANDALREADYEXISTS_1() As String
    Get
      Return ResourceManager.GetString("BRANDALREADYEXISTS!1", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BRANDALREADYEXISTS_2() As String
    Get
      Return ResourceManager.GetString("BRANDALREADYEXISTS!2", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BRANDCANNOTBEEMPTY() As String
    Get
      Return ResourceManager.GetString("BRANDCANNOTBEEMPTY", resourceCulture)
    End Get
  End Property

  Friend Shared ReadOnly Property BRANDCANNOTBEEMPTY1() As String
    Get
      Return ResourceManager.GetString("BRANDCANNOTBEEMPTY1", resourceCulture)
    End Get
  End Property

End Class
