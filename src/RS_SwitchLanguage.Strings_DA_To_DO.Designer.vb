Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property DAILYMANAGEMENTMENU() As String
        Get
            Return ResourceManager.GetString("DAILYMANAGEMENTMENU", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DAILYSUMMARY() As String
        Get
            Return ResourceManager.GetString("DAILYSUMMARY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DAILYTRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("DAILYTRANSACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DASHBAORD() As String
        Get
            Return ResourceManager.GetString("DASHBAORD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DASHBOARD() As String
        Get
            Return ResourceManager.GetString("DASHBOARD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DASHBOARD__ANALYTICS() As String
        Get
            Return ResourceManager.GetString("DASHBOARD&&ANALYTICS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DATABASEBACKUP() As String
        Get
            Return ResourceManager.GetString("DATABASEBACKUP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DATABASEBACKUPFAILED() As String
        Get
            Return ResourceManager.GetString("DATABASEBACKUPFAILED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DATABASEBACKUPSUCCEEDED() As String
        Get
            Return ResourceManager.GetString("DATABASEBACKUPSUCCEEDED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DATABASEVERSION() As String
        Get
            Return ResourceManager.GetString("DATABASEVERSION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DATABIT() As String
        Get
            Return ResourceManager.GetString("DATABIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DATERANGE() As String
        Get
            Return ResourceManager.GetString("DATERANGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DATERANGEACCESS() As String
        Get
            Return ResourceManager.GetString("DATERANGEACCESS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DATETIME() As String
        Get
            Return ResourceManager.GetString("DATETIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEADLINE() As String
        Get
            Return ResourceManager.GetString("DEADLINE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEAR() As String
        Get
            Return ResourceManager.GetString("DEAR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEBIT() As String
        Get
            Return ResourceManager.GetString("DEBIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEBITCHEQUE_ADDTOSAFE_() As String
        Get
            Return ResourceManager.GetString("DEBITCHEQUE(ADDTOSAFE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEBITGOLD_ADDTOSAFE_() As String
        Get
            Return ResourceManager.GetString("DEBITGOLD(ADDTOSAFE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEBITISTOADDTOACCOUNT() As String
        Get
            Return ResourceManager.GetString("DEBITISTOADDTOACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEBITISTODELETEFROMACCOUNT() As String
        Get
            Return ResourceManager.GetString("DEBITISTODELETEFROMACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEBITORCREDITTYPESHOULDBESELECTED() As String
        Get
            Return ResourceManager.GetString("DEBITORCREDITTYPESHOULDBESELECTED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEBITUSDMONEY_ADDTOSAFE_() As String
        Get
            Return ResourceManager.GetString("DEBITUSDMONEY(ADDTOSAFE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEBITUSDMONEY_ADDTOSECONDARYSAFE_() As String
        Get
            Return ResourceManager.GetString("DEBITUSDMONEY(ADDTOSECONDARYSAFE)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DECREASE() As String
        Get
            Return ResourceManager.GetString("DECREASE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DECRYPT() As String
        Get
            Return ResourceManager.GetString("DECRYPT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DECRYPTTEXT() As String
        Get
            Return ResourceManager.GetString("DECRYPTTEXT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEDUCT() As String
        Get
            Return ResourceManager.GetString("DEDUCT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEDUCTQTY() As String
        Get
            Return ResourceManager.GetString("DEDUCTQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULT_CLIENT_COUNTRY() As String
        Get
            Return ResourceManager.GetString("DEFAULT_CLIENT_COUNTRY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULT_SALES_SOURCE() As String
        Get
            Return ResourceManager.GetString("DEFAULT_SALES_SOURCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULTCAMERA() As String
        Get
            Return ResourceManager.GetString("DEFAULTCAMERA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULTCOSTPRICESTONE() As String
        Get
            Return ResourceManager.GetString("DEFAULTCOSTPRICESTONE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULTDISC() As String
        Get
            Return ResourceManager.GetString("DEFAULTDISC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULTMAINSCREEN() As String
        Get
            Return ResourceManager.GetString("DEFAULTMAINSCREEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULTPRODUCTIONDESCRIPTION() As String
        Get
            Return ResourceManager.GetString("DEFAULTPRODUCTIONDESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULTPRODUCTIONMODULEISSETTO() As String
        Get
            Return ResourceManager.GetString("DEFAULTPRODUCTIONMODULEISSETTO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULTRATE() As String
        Get
            Return ResourceManager.GetString("DEFAULTRATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULTSTOCKTYPEPOGOLD() As String
        Get
            Return ResourceManager.GetString("DEFAULTSTOCKTYPEPOGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULTSUPPLIER_EMPLOYEE() As String
        Get
            Return ResourceManager.GetString("DEFAULTSUPPLIER/EMPLOYEE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEFAULTWAREHOUSE() As String
        Get
            Return ResourceManager.GetString("DEFAULTWAREHOUSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETE() As String
        Get
            Return ResourceManager.GetString("DELETE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEDSALESNOTRETURNEDTOSTOCK() As String
        Get
            Return ResourceManager.GetString("DELETEDSALESNOTRETURNEDTOSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEDSALESNOTRETURNEDTOSTOCK_SUSPECTEDCASES_() As String
        Get
            Return ResourceManager.GetString("DELETEDSALESNOTRETURNEDTOSTOCK(SUSPECTEDCASES)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEDSALESNOTRETURNEDTOSTOCK_SUSPECTEDCASES_1() As String
        Get
            Return ResourceManager.GetString("DELETEDSALESNOTRETURNEDTOSTOCK(SUSPECTEDCASES)1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEDSALESNOTRETURNEDTOSTOCK_SUSPECTEDCASES_2() As String
        Get
            Return ResourceManager.GetString("DELETEDSALESNOTRETURNEDTOSTOCK(SUSPECTEDCASES)2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("DELETEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEDSUCCESSFULLY_() As String
        Get
            Return ResourceManager.GetString("DELETEDSUCCESSFULLY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEDSUCCESSFULLY1() As String
        Get
            Return ResourceManager.GetString("DELETEDSUCCESSFULLY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEEXPENSE() As String
        Get
            Return ResourceManager.GetString("DELETEEXPENSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEITEM() As String
        Get
            Return ResourceManager.GetString("DELETEITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEORDER() As String
        Get
            Return ResourceManager.GetString("DELETEORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEPRODUCT() As String
        Get
            Return ResourceManager.GetString("DELETEPRODUCT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEPROFILE() As String
        Get
            Return ResourceManager.GetString("DELETEPROFILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETEPURCHASEFROMSUPPLIER() As String
        Get
            Return ResourceManager.GetString("DELETEPURCHASEFROMSUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETESETTINGORDER() As String
        Get
            Return ResourceManager.GetString("DELETESETTINGORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETESUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("DELETESUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETETEMPLATE() As String
        Get
            Return ResourceManager.GetString("DELETETEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELETETEMPLATE1() As String
        Get
            Return ResourceManager.GetString("DELETETEMPLATE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELIVEREDBY() As String
        Get
            Return ResourceManager.GetString("DELIVEREDBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELIVEREDBYISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("DELIVEREDBYISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELIVEREDTO() As String
        Get
            Return ResourceManager.GetString("DELIVEREDTO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELIVEREDTOISMANDATORY() As String
        Get
            Return ResourceManager.GetString("DELIVEREDTOISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELIVEREDTOISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("DELIVEREDTOISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELIVERYCHARGE() As String
        Get
            Return ResourceManager.GetString("DELIVERYCHARGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELIVERYCHARGEISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("DELIVERYCHARGEISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELIVERYCOMPANY() As String
        Get
            Return ResourceManager.GetString("DELIVERYCOMPANY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELIVERYCOMPANYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("DELIVERYCOMPANYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELIVERYDATETIME() As String
        Get
            Return ResourceManager.GetString("DELIVERYDATETIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DELIVERYSTATUS() As String
        Get
            Return ResourceManager.GetString("DELIVERYSTATUS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEPTH() As String
        Get
            Return ResourceManager.GetString("DEPTH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DERIVEDCOST() As String
        Get
            Return ResourceManager.GetString("DERIVEDCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DERIVEDOTHERCOST() As String
        Get
            Return ResourceManager.GetString("DERIVEDOTHERCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DERIVEDSTARTTIME() As String
        Get
            Return ResourceManager.GetString("DERIVEDSTARTTIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DERIVEDWEIGHT() As String
        Get
            Return ResourceManager.GetString("DERIVEDWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DERIVEDWEIGHT_18K_() As String
        Get
            Return ResourceManager.GetString("DERIVEDWEIGHT(18K)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DERIVEDWEIGHTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("DERIVEDWEIGHTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIP() As String
        Get
            Return ResourceManager.GetString("DESCRIP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTION() As String
        Get
            Return ResourceManager.GetString("DESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTION_NOTES() As String
        Get
            Return ResourceManager.GetString("DESCRIPTION/NOTES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTION_REFERENCE_() As String
        Get
            Return ResourceManager.GetString("DESCRIPTION/REFERENCE#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTION_REMARKS() As String
        Get
            Return ResourceManager.GetString("DESCRIPTION/REMARKS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTION_STOCK() As String
        Get
            Return ResourceManager.GetString("DESCRIPTION/STOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTION_الصنف() As String
        Get
            Return ResourceManager.GetString("DESCRIPTION/الصنف", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTION1() As String
        Get
            Return ResourceManager.GetString("DESCRIPTION1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTION2() As String
        Get
            Return ResourceManager.GetString("DESCRIPTION2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTIONALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("DESCRIPTIONALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTIONCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("DESCRIPTIONCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTIONFILTER() As String
        Get
            Return ResourceManager.GetString("DESCRIPTIONFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("DESCRIPTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTIONSOFGOODS() As String
        Get
            Return ResourceManager.GetString("DESCRIPTIONSOFGOODS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DESCRIPTIONالوصف() As String
        Get
            Return ResourceManager.GetString("DESCRIPTIONالوصف", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DETAILEDSEARCH() As String
        Get
            Return ResourceManager.GetString("DETAILEDSEARCH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DETAILEDSEARCHONMAINSCREEN() As String
        Get
            Return ResourceManager.GetString("DETAILEDSEARCHONMAINSCREEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DETAILS() As String
        Get
            Return ResourceManager.GetString("DETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DETAILSPERDESCRIPTIONFORALL() As String
        Get
            Return ResourceManager.GetString("DETAILSPERDESCRIPTIONFORALL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DEVEXPRESS() As String
        Get
            Return ResourceManager.GetString("DEVEXPRESS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAM__STNS() As String
        Get
            Return ResourceManager.GetString("DIAM&&STNS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMOND() As String
        Get
            Return ResourceManager.GetString("DIAMOND", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMOND_INVENTORY_FILTER_BY_OUNCE() As String
        Get
            Return ResourceManager.GetString("DIAMOND_INVENTORY_FILTER_BY_OUNCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMOND_PO_CT_TAG_PREFIX() As String
        Get
            Return ResourceManager.GetString("DIAMOND_PO_CT_TAG_PREFIX", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMOND_PO_GOLD_TAG_PREFIX_DISPLAY() As String
        Get
            Return ResourceManager.GetString("DIAMOND_PO_GOLD_TAG_PREFIX_DISPLAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMOND_PO_STONES_TAG_PREFIX() As String
        Get
            Return ResourceManager.GetString("DIAMOND_PO_STONES_TAG_PREFIX", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMOND_PO_STONES_TAG_SHOW_PREFIX() As String
        Get
            Return ResourceManager.GetString("DIAMOND_PO_STONES_TAG_SHOW_PREFIX", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMOND_PO_STONES_TAG_SHOW_SPECS() As String
        Get
            Return ResourceManager.GetString("DIAMOND_PO_STONES_TAG_SHOW_SPECS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMOND_PO_STONES_TAG_SHOW_STONES() As String
        Get
            Return ResourceManager.GetString("DIAMOND_PO_STONES_TAG_SHOW_STONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDCOSTPRICE() As String
        Get
            Return ResourceManager.GetString("DIAMONDCOSTPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDGOLD() As String
        Get
            Return ResourceManager.GetString("DIAMONDGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDINVENTORYCOSTPRICEDECREASEDBY() As String
        Get
            Return ResourceManager.GetString("DIAMONDINVENTORYCOSTPRICEDECREASEDBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDINVENTORYCOSTPRICEINCREASEDBY() As String
        Get
            Return ResourceManager.GetString("DIAMONDINVENTORYCOSTPRICEINCREASEDBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDINVENTORYIMPORT() As String
        Get
            Return ResourceManager.GetString("DIAMONDINVENTORYIMPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDINVENTORYPRICECONTROL() As String
        Get
            Return ResourceManager.GetString("DIAMONDINVENTORYPRICECONTROL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDINVENTORYSELLINGPRICEDECREASEDBY() As String
        Get
            Return ResourceManager.GetString("DIAMONDINVENTORYSELLINGPRICEDECREASEDBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDINVENTORYSELLINGPRICEINCREASEDBY() As String
        Get
            Return ResourceManager.GetString("DIAMONDINVENTORYSELLINGPRICEINCREASEDBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDITEMS() As String
        Get
            Return ResourceManager.GetString("DIAMONDITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPO_MARGINPROFITDEFAULTVALUEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("DIAMONDPO_MARGINPROFITDEFAULTVALUEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPODETAILSCOSTCONTROL() As String
        Get
            Return ResourceManager.GetString("DIAMONDPODETAILSCOSTCONTROL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPODETAILSCOSTCONTROLDEFAULIS() As String
        Get
            Return ResourceManager.GetString("DIAMONDPODETAILSCOSTCONTROLDEFAULIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPODETAILSCOSTCONTROLIS() As String
        Get
            Return ResourceManager.GetString("DIAMONDPODETAILSCOSTCONTROLIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOGOLDTAGDISPLAY() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOGOLDTAGDISPLAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOGOLDTAGPREFIXDISPLAY() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOGOLDTAGPREFIXDISPLAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOMARGIN_INC() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOMARGIN%INC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOMARGINPROFITDEFAULTBEENUPDATED_() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOMARGINPROFITDEFAULTBEENUPDATED!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOOTHER1() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOOTHER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOOTHER2() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOOTHER2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOOTHER3() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOOTHER3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOOTHER4() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOOTHER4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOOTHER5() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOOTHER5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOOTHER6() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOOTHER6", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOOTHER7() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOOTHER7", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOSKIPGOLDCALCULATION() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOSKIPGOLDCALCULATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOSTONEDETAILSAUTOADD() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOSTONEDETAILSAUTOADD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOSTONEDETAILSAUTOADDFEATUREIS() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOSTONEDETAILSAUTOADDFEATUREIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOSTONESTAGDISPLAY() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOSTONESTAGDISPLAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOSTONESTAGSHOWPREFIX() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOSTONESTAGSHOWPREFIX", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOSTONESTAGSHOWSPECS() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOSTONESTAGSHOWSPECS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOSTONESTAGSHOWSTONES() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOSTONESTAGSHOWSTONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOVIRTUALCOST() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOVIRTUALCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOVIRTUALCOSTHASBEEN() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOVIRTUALCOSTHASBEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOVIRTUALCOSTPERCENTAGEVALUEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOVIRTUALCOSTPERCENTAGEVALUEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDPOVIRTUALCOSTVALUEHASBEENUPDATED_() As String
        Get
            Return ResourceManager.GetString("DIAMONDPOVIRTUALCOSTVALUEHASBEENUPDATED!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDRANGES() As String
        Get
            Return ResourceManager.GetString("DIAMONDRANGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDS() As String
        Get
            Return ResourceManager.GetString("DIAMONDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDS__STONES() As String
        Get
            Return ResourceManager.GetString("DIAMONDS&&STONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDS_CT_() As String
        Get
            Return ResourceManager.GetString("DIAMONDS(CT)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDS_INVENTORY_FILTER_BY_OUNCE() As String
        Get
            Return ResourceManager.GetString("DIAMONDS_INVENTORY_FILTER_BY_OUNCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDS_OTHERPRICE() As String
        Get
            Return ResourceManager.GetString("DIAMONDS/OTHERPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDS_PRODUCEDINVENTORYMAINTENANCE() As String
        Get
            Return ResourceManager.GetString("DIAMONDS/PRODUCEDINVENTORYMAINTENANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDS_STONEPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("DIAMONDS/STONEPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDS_STONESPREFIX() As String
        Get
            Return ResourceManager.GetString("DIAMONDS/STONESPREFIX", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDSINVENTORY_FILTERBYOUNCE() As String
        Get
            Return ResourceManager.GetString("DIAMONDSINVENTORY-FILTERBYOUNCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDSREPORT() As String
        Get
            Return ResourceManager.GetString("DIAMONDSREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDUPDATE() As String
        Get
            Return ResourceManager.GetString("DIAMONDUPDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDWEIGHT() As String
        Get
            Return ResourceManager.GetString("DIAMONDWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDWEIGHTBETWEEN() As String
        Get
            Return ResourceManager.GetString("DIAMONDWEIGHTBETWEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDWEIGHTBETWEEN1() As String
        Get
            Return ResourceManager.GetString("DIAMONDWEIGHTBETWEEN1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIAMONDWEIGHTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("DIAMONDWEIGHTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIMENSIONS() As String
        Get
            Return ResourceManager.GetString("DIMENSIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISABLE360DEGREESCUSTOMERFEATURE() As String
        Get
            Return ResourceManager.GetString("DISABLE360DEGREESCUSTOMERFEATURE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISABLESTONEDETAILS() As String
        Get
            Return ResourceManager.GetString("DISABLESTONEDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISC_() As String
        Get
            Return ResourceManager.GetString("DISC%", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISCOUNT() As String
        Get
            Return ResourceManager.GetString("DISCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISCOUNT_() As String
        Get
            Return ResourceManager.GetString("DISCOUNT%", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISCOUNT_SALES_ENABLED() As String
        Get
            Return ResourceManager.GetString("DISCOUNT_SALES_ENABLED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISCOUNTAPPLIEDTOTOTAL() As String
        Get
            Return ResourceManager.GetString("DISCOUNTAPPLIEDTOTOTAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISCOUNTCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("DISCOUNTCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISCOUNTEDPRICEPERCARAT() As String
        Get
            Return ResourceManager.GetString("DISCOUNTEDPRICEPERCARAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISCOUNTS() As String
        Get
            Return ResourceManager.GetString("DISCOUNTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISMANTLE() As String
        Get
            Return ResourceManager.GetString("DISMANTLE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISMANTLINGDONESUCCESSFULLY_() As String
        Get
            Return ResourceManager.GetString("DISMANTLINGDONESUCCESSFULLY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISPLAYCUSTOMERSCREEN() As String
        Get
            Return ResourceManager.GetString("DISPLAYCUSTOMERSCREEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISPLAYPEARSHAPE() As String
        Get
            Return ResourceManager.GetString("DISPLAYPEARSHAPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DISPLAYROUNDSHAPE() As String
        Get
            Return ResourceManager.GetString("DISPLAYROUNDSHAPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIVFROMNETREVENUE() As String
        Get
            Return ResourceManager.GetString("DIVFROMNETREVENUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIVFROMSALESREVENUE() As String
        Get
            Return ResourceManager.GetString("DIVFROMSALESREVENUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DIVIDEND_() As String
        Get
            Return ResourceManager.GetString("DIVIDEND%", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DMD__STONES() As String
        Get
            Return ResourceManager.GetString("DMD&&STONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DMDS__STNS() As String
        Get
            Return ResourceManager.GetString("DMDS&&STNS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOB() As String
        Get
            Return ResourceManager.GetString("DOB", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOLLAR_HERE() As String
        Get
            Return ResourceManager.GetString("DOLLAR HERE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DONE() As String
        Get
            Return ResourceManager.GetString("DONE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DONE_() As String
        Get
            Return ResourceManager.GetString("DONE!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOUBLECLICKTOUPDATE() As String
        Get
            Return ResourceManager.GetString("DOUBLECLICKTOUPDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOWNLOAD50IMAGESBATCH() As String
        Get
            Return ResourceManager.GetString("DOWNLOAD50IMAGESBATCH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOWNLOADALLIMAGES() As String
        Get
            Return ResourceManager.GetString("DOWNLOADALLIMAGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property DOWNLOADALLSTOCKIMAGETOLOCATION() As String
        Get
            Return ResourceManager.GetString("DOWNLOADALLSTOCKIMAGETOLOCATION", resourceCulture)
        End Get
    End Property
End Class
