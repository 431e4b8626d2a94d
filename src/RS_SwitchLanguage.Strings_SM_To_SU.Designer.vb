Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property SMS2() As String
        Get
            Return ResourceManager.GetString("SMS2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMS2NAME() As String
        Get
            Return ResourceManager.GetString("SMS2NAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMS3() As String
        Get
            Return ResourceManager.GetString("SMS3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMS3NAME() As String
        Get
            Return ResourceManager.GetString("SMS3NAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMSBODY() As String
        Get
            Return ResourceManager.GetString("SMSBODY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMSBODY1() As String
        Get
            Return ResourceManager.GetString("SMSBODY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMSBODYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SMSBODYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMSFROMYOURCLOUD() As String
        Get
            Return ResourceManager.GetString("SMSFROMYOURCLOUD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMSREPORTANDSTATISTICS() As String
        Get
            Return ResourceManager.GetString("SMSREPORTANDSTATISTICS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMSSENDINGINPROGRESS___PLEASEWAITUNTILPAGEISCLOSED() As String
        Get
            Return ResourceManager.GetString("SMSSENDINGINPROGRESS...PLEASEWAITUNTILPAGEISCLOSED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMSSENDINGINPROGRESS___PRESSOKANDWAIT() As String
        Get
            Return ResourceManager.GetString("SMSSENDINGINPROGRESS...PRESSOKANDWAIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMSSENDINGPROCESSFINALIZED_REPORTWILLBEPOPULATEDSHORTLY() As String
        Get
            Return ResourceManager.GetString("SMSSENDINGPROCESSFINALIZED,REPORTWILLBEPOPULATEDSHORTLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMSTEMPLATE() As String
        Get
            Return ResourceManager.GetString("SMSTEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMTP_PORT() As String
        Get
            Return ResourceManager.GetString("SMTP_PORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SMTP_SERVER() As String
        Get
            Return ResourceManager.GetString("SMTP_SERVER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SO_() As String
        Get
            Return ResourceManager.GetString("SO#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOFTWAREUPDATE() As String
        Get
            Return ResourceManager.GetString("SOFTWAREUPDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOLD() As String
        Get
            Return ResourceManager.GetString("SOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOLD_AVAILABLE() As String
        Get
            Return ResourceManager.GetString("SOLD/AVAILABLE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOLDATGOLDOUNCEPRICE_() As String
        Get
            Return ResourceManager.GetString("SOLDATGOLDOUNCEPRICE:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOLDWEIGHT_18K_() As String
        Get
            Return ResourceManager.GetString("SOLDWEIGHT(18K)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOMETHINGWENTWRONG_CHECKYOURCONNECTION() As String
        Get
            Return ResourceManager.GetString("SOMETHINGWENTWRONG.CHECKYOURCONNECTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOMETHINGWENTWRONG_EMAILNOTSENT() As String
        Get
            Return ResourceManager.GetString("SOMETHINGWENTWRONG;EMAILNOTSENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOMETHINGWENTWRONG_RETRYAGAIN() As String
        Get
            Return ResourceManager.GetString("SOMETHINGWENTWRONG.RETRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SORTBY() As String
        Get
            Return ResourceManager.GetString("SORTBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOURCE() As String
        Get
            Return ResourceManager.GetString("SOURCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOURCEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("SOURCEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOURCECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("SOURCECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOURCEDBNAME() As String
        Get
            Return ResourceManager.GetString("SOURCEDBNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOURCEDIRECTORY() As String
        Get
            Return ResourceManager.GetString("SOURCEDIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOURCEDIRECTORYNOTFOUND_() As String
        Get
            Return ResourceManager.GetString("SOURCEDIRECTORYNOTFOUND:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOURCENAME() As String
        Get
            Return ResourceManager.GetString("SOURCENAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOURCENOTES() As String
        Get
            Return ResourceManager.GetString("SOURCENOTES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOURCESELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SOURCESELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SOURCEWAREHOUSE() As String
        Get
            Return ResourceManager.GetString("SOURCEWAREHOUSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIAL_ORDER() As String
        Get
            Return ResourceManager.GetString("SPECIAL_ORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIAL_ORDERDETAILSAREMANDATORY() As String
        Get
            Return ResourceManager.GetString("SPECIAL_ORDERDETAILSAREMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIAL_ORDERSTATUSISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SPECIAL_ORDERSTATUSISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIALACCESS() As String
        Get
            Return ResourceManager.GetString("SPECIALACCESS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIALORDER() As String
        Get
            Return ResourceManager.GetString("SPECIALORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIALORDERDETAILS() As String
        Get
            Return ResourceManager.GetString("SPECIALORDERDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIALORDERDIRECTORY() As String
        Get
            Return ResourceManager.GetString("SPECIALORDERDIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIALORDERS() As String
        Get
            Return ResourceManager.GetString("SPECIALORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIALORDERS1() As String
        Get
            Return ResourceManager.GetString("SPECIALORDERS1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIALORDERSMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("SPECIALORDERSMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIALORDERSMSTEMPLATE() As String
        Get
            Return ResourceManager.GetString("SPECIALORDERSMSTEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIALORDERSMSTEMPLATEUPDATEDSUCCESSFULLY_() As String
        Get
            Return ResourceManager.GetString("SPECIALORDERSMSTEMPLATEUPDATEDSUCCESSFULLY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIALORDERSREPORT() As String
        Get
            Return ResourceManager.GetString("SPECIALORDERSREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIALORDERSطلب_خاص() As String
        Get
            Return ResourceManager.GetString("SPECIALORDERSطلب خاص", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECIFYTHENEEDEDSTONES() As String
        Get
            Return ResourceManager.GetString("SPECIFYTHENEEDEDSTONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPECS() As String
        Get
            Return ResourceManager.GetString("SPECS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPLIT_CHARGES() As String
        Get
            Return ResourceManager.GetString("SPLIT_CHARGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPLITCHARGES_GOLD__MONEY_() As String
        Get
            Return ResourceManager.GetString("SPLITCHARGES(GOLD&&MONEY)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPLITCHARGESMONEY__GOLD() As String
        Get
            Return ResourceManager.GetString("SPLITCHARGESMONEY&&GOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SPLITCONTAINER1() As String
        Get
            Return ResourceManager.GetString("SPLITCONTAINER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SSN() As String
        Get
            Return ResourceManager.GetString("SSN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property START() As String
        Get
            Return ResourceManager.GetString("START", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STARTDATE() As String
        Get
            Return ResourceManager.GetString("STARTDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STARTDAY() As String
        Get
            Return ResourceManager.GetString("STARTDAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STARTDAYISNOTEXECUTEDYET() As String
        Get
            Return ResourceManager.GetString("STARTDAYISNOTEXECUTEDYET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STARTDAYSUCCESSFULLYDONE_() As String
        Get
            Return ResourceManager.GetString("STARTDAYSUCCESSFULLYDONE!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STARTORDER() As String
        Get
            Return ResourceManager.GetString("STARTORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STARTTIME() As String
        Get
            Return ResourceManager.GetString("STARTTIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STARTTRANSFER() As String
        Get
            Return ResourceManager.GetString("STARTTRANSFER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property [STATE]() As String
        Get
            Return ResourceManager.GetString("STATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property [STATUS]() As String
        Get
            Return ResourceManager.GetString("STATUS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STATUSALREADYEXISTSFORTHISOPTION_NAME_() As String
        Get
            Return ResourceManager.GetString("STATUSALREADYEXISTSFORTHISOPTION_NAME!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STATUSISMANDATORY() As String
        Get
            Return ResourceManager.GetString("STATUSISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STATUSISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("STATUSISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STATUSISPENDING_CHANGETOFINISHEDBEFOREBILLING() As String
        Get
            Return ResourceManager.GetString("STATUSISPENDING,CHANGETOFINISHEDBEFOREBILLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STATUSPOSITION() As String
        Get
            Return ResourceManager.GetString("STATUSPOSITION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STATUSPOSITIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("STATUSPOSITIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STEP_3PRESSONFINALIZEBUTTONFORFINISHEDORDERS() As String
        Get
            Return ResourceManager.GetString("STEP:3PRESSONFINALIZEBUTTONFORFINISHEDORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STEP1() As String
        Get
            Return ResourceManager.GetString("STEP1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STEP1_DEFINETHETOTALITEMSRECEIVEDANDTHEIRDESCRIPTIONANDWEIGHT() As String
        Get
            Return ResourceManager.GetString("STEP1:DEFINETHETOTALITEMSRECEIVEDANDTHEIRDESCRIPTIONANDWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STEP1_SELECTYOURTARGETCELL() As String
        Get
            Return ResourceManager.GetString("STEP1:SELECTYOURTARGETCELL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STEP11() As String
        Get
            Return ResourceManager.GetString("STEP11", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STEP2() As String
        Get
            Return ResourceManager.GetString("STEP2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STEP2_ADDTHESTONESANDTHEIRQTY_WEIGHTWILLBEDERIVEDFROMSETUPMAPPING_() As String
        Get
            Return ResourceManager.GetString("STEP2:ADDTHESTONESANDTHEIRQTY(WEIGHTWILLBEDERIVEDFROMSETUPMAPPING)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STEP21() As String
        Get
            Return ResourceManager.GetString("STEP21", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STEP3_EXPORTITEMTOSTOCK() As String
        Get
            Return ResourceManager.GetString("STEP3:EXPORTITEMTOSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STEP4MAKEYOURREQUIREDUPDATES() As String
        Get
            Return ResourceManager.GetString("STEP4MAKEYOURREQUIREDUPDATES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STEP5() As String
        Get
            Return ResourceManager.GetString("STEP5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCK() As String
        Get
            Return ResourceManager.GetString("STOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCK_DIRECTORY() As String
        Get
            Return ResourceManager.GetString("STOCK_DIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCK2() As String
        Get
            Return ResourceManager.GetString("STOCK2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKA() As String
        Get
            Return ResourceManager.GetString("STOCKA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKB() As String
        Get
            Return ResourceManager.GetString("STOCKB", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKIMPORTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("STOCKIMPORTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKITEMDOESN_TEXIST() As String
        Get
            Return ResourceManager.GetString("STOCKITEMDOESN'TEXIST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKPURITYDEFAULTS() As String
        Get
            Return ResourceManager.GetString("STOCKPURITYDEFAULTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKQTY_0() As String
        Get
            Return ResourceManager.GetString("STOCKQTY>0", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKSUCCESSFULLYSAVED() As String
        Get
            Return ResourceManager.GetString("STOCKSUCCESSFULLYSAVED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property [STOCKTYPE]() As String
        Get
            Return ResourceManager.GetString("STOCKTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKTYPE_A_() As String
        Get
            Return ResourceManager.GetString("STOCKTYPE(A)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKTYPE_B_() As String
        Get
            Return ResourceManager.GetString("STOCKTYPE(B)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKTYPE_العيار() As String
        Get
            Return ResourceManager.GetString("STOCKTYPE/العيار", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKTYPE1() As String
        Get
            Return ResourceManager.GetString("STOCKTYPE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKTYPEDEFAULTS() As String
        Get
            Return ResourceManager.GetString("STOCKTYPEDEFAULTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKTYPEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("STOCKTYPEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKTYPEISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("STOCKTYPEISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKTYPESSHOULDBEMATCHING_() As String
        Get
            Return ResourceManager.GetString("STOCKTYPESSHOULDBEMATCHING!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOCKVALUE_G_() As String
        Get
            Return ResourceManager.GetString("STOCKVALUE(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONE__OTHERDETAILS() As String
        Get
            Return ResourceManager.GetString("STONE&&OTHERDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONE__OTHERDETAILS1() As String
        Get
            Return ResourceManager.GetString("STONE&&OTHERDETAILS1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONECOSTPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("STONECOSTPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONEDETAILS() As String
        Get
            Return ResourceManager.GetString("STONEDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONENAME() As String
        Get
            Return ResourceManager.GetString("STONENAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONENAME_TYPE() As String
        Get
            Return ResourceManager.GetString("STONENAME/TYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONENAMEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("STONENAMEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONENAMECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("STONENAMECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONEQTY() As String
        Get
            Return ResourceManager.GetString("STONEQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONEQTYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("STONEQTYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONEQTYSHOULDBEANUMBER() As String
        Get
            Return ResourceManager.GetString("STONEQTYSHOULDBEANUMBER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONES() As String
        Get
            Return ResourceManager.GetString("STONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONES_DIRECTORY() As String
        Get
            Return ResourceManager.GetString("STONES_DIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESANDOTHERDETAILSCONTAINSITEMS() As String
        Get
            Return ResourceManager.GetString("STONESANDOTHERDETAILSCONTAINSITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESCERTIFIED() As String
        Get
            Return ResourceManager.GetString("STONESCERTIFIED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESCLARITY() As String
        Get
            Return ResourceManager.GetString("STONESCLARITY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESCOLOR() As String
        Get
            Return ResourceManager.GetString("STONESCOLOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESCOST() As String
        Get
            Return ResourceManager.GetString("STONESCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESCOSTPRICE() As String
        Get
            Return ResourceManager.GetString("STONESCOSTPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESCUT() As String
        Get
            Return ResourceManager.GetString("STONESCUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESDETAILS() As String
        Get
            Return ResourceManager.GetString("STONESDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESDETAILSUPDATETOTALINVENTORYOF() As String
        Get
            Return ResourceManager.GetString("STONESDETAILSUPDATETOTALINVENTORYOF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESELLINGPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("STONESELLINGPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESIZE() As String
        Get
            Return ResourceManager.GetString("STONESIZE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESIZEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("STONESIZEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESLOOSE() As String
        Get
            Return ResourceManager.GetString("STONESLOOSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESNOTCOUNTED() As String
        Get
            Return ResourceManager.GetString("STONESNOTCOUNTED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESPART() As String
        Get
            Return ResourceManager.GetString("STONESPART", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESPRICE() As String
        Get
            Return ResourceManager.GetString("STONESPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESQTY() As String
        Get
            Return ResourceManager.GetString("STONESQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESSELLING() As String
        Get
            Return ResourceManager.GetString("STONESSELLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESSOURCE() As String
        Get
            Return ResourceManager.GetString("STONESSOURCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONESTARGET() As String
        Get
            Return ResourceManager.GetString("STONESTARGET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONETYPE() As String
        Get
            Return ResourceManager.GetString("STONETYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STONETYPEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("STONETYPEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOPBIT() As String
        Get
            Return ResourceManager.GetString("STOPBIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOPREADING() As String
        Get
            Return ResourceManager.GetString("STOPREADING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOPREADINGONPORT() As String
        Get
            Return ResourceManager.GetString("STOPREADINGONPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property STOPSALESTAX() As String
        Get
            Return ResourceManager.GetString("STOPSALESTAX", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUBCATEGORY() As String
        Get
            Return ResourceManager.GetString("SUBCATEGORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUBCOLLECTION() As String
        Get
            Return ResourceManager.GetString("SUBCOLLECTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUBITEM1() As String
        Get
            Return ResourceManager.GetString("SUBITEM1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUBITEM2() As String
        Get
            Return ResourceManager.GetString("SUBITEM2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUBITEM3() As String
        Get
            Return ResourceManager.GetString("SUBITEM3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUBMITADJUSTMENT() As String
        Get
            Return ResourceManager.GetString("SUBMITADJUSTMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUBMITBARCODE() As String
        Get
            Return ResourceManager.GetString("SUBMITBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUBMITTRANSFER() As String
        Get
            Return ResourceManager.GetString("SUBMITTRANSFER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUBTOTAL() As String
        Get
            Return ResourceManager.GetString("SUBTOTAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUBTOTAL1() As String
        Get
            Return ResourceManager.GetString("SUBTOTAL1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUCCESSFULLIMPORTED() As String
        Get
            Return ResourceManager.GetString("SUCCESSFULLIMPORTED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUCCESSFULLYCONFIGURED() As String
        Get
            Return ResourceManager.GetString("SUCCESSFULLYCONFIGURED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUCCESSFULLYDONE_() As String
        Get
            Return ResourceManager.GetString("SUCCESSFULLYDONE!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUCCESSFULLYSAVED() As String
        Get
            Return ResourceManager.GetString("SUCCESSFULLYSAVED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUMMARY() As String
        Get
            Return ResourceManager.GetString("SUMMARY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUMMARYREPORT() As String
        Get
            Return ResourceManager.GetString("SUMMARYREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPP_18K_() As String
        Get
            Return ResourceManager.GetString("SUPP(18K)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPP_24K_() As String
        Get
            Return ResourceManager.GetString("SUPP(24K)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPP_USD_() As String
        Get
            Return ResourceManager.GetString("SUPP(USD)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER() As String
        Get
            Return ResourceManager.GetString("SUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER_DEFAULT_CURRENCY() As String
        Get
            Return ResourceManager.GetString("SUPPLIER_DEFAULT_CURRENCY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER_EMPLOYEE() As String
        Get
            Return ResourceManager.GetString("SUPPLIER/EMPLOYEE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER_EMPLOYEE1() As String
        Get
            Return ResourceManager.GetString("SUPPLIER/EMPLOYEE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER_EMPLOYEE1SELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SUPPLIER/EMPLOYEE1SELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER_EMPLOYEE1SELECTIONISMANDATORY1() As String
        Get
            Return ResourceManager.GetString("SUPPLIER/EMPLOYEE1SELECTIONISMANDATORY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER_EMPLOYEE2() As String
        Get
            Return ResourceManager.GetString("SUPPLIER/EMPLOYEE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER_EMPLOYEE2SELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SUPPLIER/EMPLOYEE2SELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER_EMPLOYEEFROMISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SUPPLIER/EMPLOYEEFROMISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER_EMPLOYEETOISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SUPPLIER/EMPLOYEETOISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER_IMAGE_DIRECTORY() As String
        Get
            Return ResourceManager.GetString("SUPPLIER_IMAGE_DIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER1FILTER() As String
        Get
            Return ResourceManager.GetString("SUPPLIER1FILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER1SELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SUPPLIER1SELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER2FILTER() As String
        Get
            Return ResourceManager.GetString("SUPPLIER2FILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIER2SELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SUPPLIER2SELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERADJUSTMENT() As String
        Get
            Return ResourceManager.GetString("SUPPLIERADJUSTMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERALREADYEXISTS() As String
        Get
            Return ResourceManager.GetString("SUPPLIERALREADYEXISTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERCHANGEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("SUPPLIERCHANGEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERFILTER() As String
        Get
            Return ResourceManager.GetString("SUPPLIERFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERFILTER_NAMEORMOBILE_() As String
        Get
            Return ResourceManager.GetString("SUPPLIERFILTER(NAMEORMOBILE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERFROMISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SUPPLIERFROMISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERGOLD() As String
        Get
            Return ResourceManager.GetString("SUPPLIERGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERID() As String
        Get
            Return ResourceManager.GetString("SUPPLIERID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERINV_() As String
        Get
            Return ResourceManager.GetString("SUPPLIERINV#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERINVOICE_() As String
        Get
            Return ResourceManager.GetString("SUPPLIERINVOICE#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SUPPLIERISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERLINKREMOVED_() As String
        Get
            Return ResourceManager.GetString("SUPPLIERLINKREMOVED!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERMONEY() As String
        Get
            Return ResourceManager.GetString("SUPPLIERMONEY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERNAME() As String
        Get
            Return ResourceManager.GetString("SUPPLIERNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERPAYMENTVOUCHER() As String
        Get
            Return ResourceManager.GetString("SUPPLIERPAYMENTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERPAYMENTVOUCHER1() As String
        Get
            Return ResourceManager.GetString("SUPPLIERPAYMENTVOUCHER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERPURCHASES() As String
        Get
            Return ResourceManager.GetString("SUPPLIERPURCHASES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERPURCHASES_DETAILED() As String
        Get
            Return ResourceManager.GetString("SUPPLIERPURCHASES-DETAILED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERPURCHASESDETAILS() As String
        Get
            Return ResourceManager.GetString("SUPPLIERPURCHASESDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERS() As String
        Get
            Return ResourceManager.GetString("SUPPLIERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERS_ACCOUNTS() As String
        Get
            Return ResourceManager.GetString("SUPPLIERS/ACCOUNTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SUPPLIERSELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SUPPLIERSELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property
End Class
