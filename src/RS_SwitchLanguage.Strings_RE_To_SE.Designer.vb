Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property RETURNQTYCAN_TBEGREATERTHANREMAININGQTY() As String
        Get
            Return ResourceManager.GetString("RETURNQTYCAN'TBEGREATERTHANREMAININGQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNQTYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("RETURNQTYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNS() As String
        Get
            Return ResourceManager.GetString("RETURNS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNS1() As String
        Get
            Return ResourceManager.GetString("RETURNS1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNSعائدات() As String
        Get
            Return ResourceManager.GetString("RETURNSعائدات", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNTODIFFERENTCLIENT() As String
        Get
            Return ResourceManager.GetString("RETURNTODIFFERENTCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNTOORIGINALSUPPLIER() As String
        Get
            Return ResourceManager.GetString("RETURNTOORIGINALSUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNTOPENDINGORDER() As String
        Get
            Return ResourceManager.GetString("RETURNTOPENDINGORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNTOSTOCK() As String
        Get
            Return ResourceManager.GetString("RETURNTOSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RETURNTOSUPPLIER() As String
        Get
            Return ResourceManager.GetString("RETURNTOSUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVENUE() As String
        Get
            Return ResourceManager.GetString("REVENUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVENUE_() As String
        Get
            Return ResourceManager.GetString("REVENUE%", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVENUE_1() As String
        Get
            Return ResourceManager.GetString("REVENUE%1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVENUEFROMGOLDPURCHASES() As String
        Get
            Return ResourceManager.GetString("REVENUEFROMGOLDPURCHASES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVENUEFROMREPAIRS() As String
        Get
            Return ResourceManager.GetString("REVENUEFROMREPAIRS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVENUEFROMSERVICES() As String
        Get
            Return ResourceManager.GetString("REVENUEFROMSERVICES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVOKE() As String
        Get
            Return ResourceManager.GetString("REVOKE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVOKECLIENTINVOICE() As String
        Get
            Return ResourceManager.GetString("REVOKECLIENTINVOICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVOKEPAYROLL() As String
        Get
            Return ResourceManager.GetString("REVOKEPAYROLL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVOKEPRODUCTION_REPAIR_REMODELORDER() As String
        Get
            Return ResourceManager.GetString("REVOKEPRODUCTION/REPAIR/REMODELORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVOKESPECIALORDER() As String
        Get
            Return ResourceManager.GetString("REVOKESPECIALORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property REVOKESUCCESSFULLYDONE() As String
        Get
            Return ResourceManager.GetString("REVOKESUCCESSFULLYDONE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RINGSIZE() As String
        Get
            Return ResourceManager.GetString("RINGSIZE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RM_() As String
        Get
            Return ResourceManager.GetString("RM#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RMODELORDERDETAILS() As String
        Get
            Return ResourceManager.GetString("RMODELORDERDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ROUND() As String
        Get
            Return ResourceManager.GetString("ROUND", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ROWMATERIAL() As String
        Get
            Return ResourceManager.GetString("ROWMATERIAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ROWTEMPLATEHEIGHT() As String
        Get
            Return ResourceManager.GetString("ROWTEMPLATEHEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RV_PV_APPROVAL() As String
        Get
            Return ResourceManager.GetString("RV_PV_APPROVAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RVRECEIPT() As String
        Get
            Return ResourceManager.GetString("RVRECEIPT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property RVRECEIPTA4() As String
        Get
            Return ResourceManager.GetString("RVRECEIPTA4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property S_LABOR_GA() As String
        Get
            Return ResourceManager.GetString("S.LABOR/GA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property S_LABOR_GB() As String
        Get
            Return ResourceManager.GetString("S.LABOR/GB", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAFE() As String
        Get
            Return ResourceManager.GetString("SAFE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAFEBALANCEADJUSTMENTS() As String
        Get
            Return ResourceManager.GetString("SAFEBALANCEADJUSTMENTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAFECHEQUEBALANCE() As String
        Get
            Return ResourceManager.GetString("SAFECHEQUEBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAFEGOLD18KBALANCE() As String
        Get
            Return ResourceManager.GetString("SAFEGOLD18KBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAFEGOLD995BALANCE() As String
        Get
            Return ResourceManager.GetString("SAFEGOLD995BALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALARYEARNINGS() As String
        Get
            Return ResourceManager.GetString("SALARYEARNINGS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALES() As String
        Get
            Return ResourceManager.GetString("SALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALES_CLIENT_SUPPLIER() As String
        Get
            Return ResourceManager.GetString("SALES_CLIENT_SUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALES_CLIENTS_SUPPLIER() As String
        Get
            Return ResourceManager.GetString("SALES_CLIENTS_SUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALES_ORDER_AUTO_ADD() As String
        Get
            Return ResourceManager.GetString("SALES_ORDER_AUTO_ADD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALES_ORDER_INVENTORY_DEFAULT() As String
        Get
            Return ResourceManager.GetString("SALES_ORDER_INVENTORY_DEFAULT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALES_SIMULATIONIS() As String
        Get
            Return ResourceManager.GetString("SALES_SIMULATIONIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALES_VAT_CALCULATIONS() As String
        Get
            Return ResourceManager.GetString("SALES_VAT_CALCULATIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALES1() As String
        Get
            Return ResourceManager.GetString("SALES1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALES2() As String
        Get
            Return ResourceManager.GetString("SALES2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESAFTERRETURNS() As String
        Get
            Return ResourceManager.GetString("SALESAFTERRETURNS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESARCHIVE() As String
        Get
            Return ResourceManager.GetString("SALESARCHIVE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESCOST() As String
        Get
            Return ResourceManager.GetString("SALESCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESDATE() As String
        Get
            Return ResourceManager.GetString("SALESDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESDETAILS() As String
        Get
            Return ResourceManager.GetString("SALESDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESDETAILSFOR() As String
        Get
            Return ResourceManager.GetString("SALESDETAILSFOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESDISCOUNTONTOTALINVOICE() As String
        Get
            Return ResourceManager.GetString("SALESDISCOUNTONTOTALINVOICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESDISCOUNTONTOTALINVOICEIS() As String
        Get
            Return ResourceManager.GetString("SALESDISCOUNTONTOTALINVOICEIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESGOLDSETLABORPERGRAMIS() As String
        Get
            Return ResourceManager.GetString("SALESGOLDSETLABORPERGRAMIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESINVOICE_GROUPBYDESCRIPTION() As String
        Get
            Return ResourceManager.GetString("SALESINVOICE-GROUPBYDESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESLOYALTYPOINTS() As String
        Get
            Return ResourceManager.GetString("SALESLOYALTYPOINTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESLOYALTYPOINTS1() As String
        Get
            Return ResourceManager.GetString("SALESLOYALTYPOINTS1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESNEW() As String
        Get
            Return ResourceManager.GetString("SALESNEW", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESODERRVAUTOMATIC() As String
        Get
            Return ResourceManager.GetString("SALESODERRVAUTOMATIC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESOPENORDER() As String
        Get
            Return ResourceManager.GetString("SALESOPENORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESORDER() As String
        Get
            Return ResourceManager.GetString("SALESORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESORDERALREADYOPEN_NEEDTOCLOSEITFIRSTTOCONTINUETHISOPERATION() As String
        Get
            Return ResourceManager.GetString("SALESORDERALREADYOPEN,NEEDTOCLOSEITFIRSTTOCONTINUETHISOPERATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESORDERALREADYOPENFORADIFFERENTCLIENT_CLOSEITFIRSTBEFOREPROCEEDING() As String
        Get
            Return ResourceManager.GetString("SALESORDERALREADYOPENFORADIFFERENTCLIENT,CLOSEITFIRSTBEFOREPROCEEDING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESORDERAUTOADD() As String
        Get
            Return ResourceManager.GetString("SALESORDERAUTOADD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESORDERGOLDWEIGHTVALIDATIONWITHBALANCEHASBEEN() As String
        Get
            Return ResourceManager.GetString("SALESORDERGOLDWEIGHTVALIDATIONWITHBALANCEHASBEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESORDERISOPENFORADIFFERENTCLIENT_NEEDTOCLOSEBEFOREPROCEEDINGWITHPUSHTOSALES() As String
        Get
            Return ResourceManager.GetString("SALESORDERISOPENFORADIFFERENTCLIENT,NEEDTOCLOSEBEFOREPROCEEDINGWITHPUSHT" &
                    "OSALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESORDERONACCOUNT_LAYAWAY() As String
        Get
            Return ResourceManager.GetString("SALESORDERONACCOUNT/LAYAWAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESORDERPRINT1() As String
        Get
            Return ResourceManager.GetString("SALESORDERPRINT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESORDERPRINT2() As String
        Get
            Return ResourceManager.GetString("SALESORDERPRINT2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESORDERPRINT3() As String
        Get
            Return ResourceManager.GetString("SALESORDERPRINT3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESOVERRIDEGOLD() As String
        Get
            Return ResourceManager.GetString("SALESOVERRIDEGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESPERCLIENT__SUPPLIERMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("SALESPERCLIENT&&SUPPLIERMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESPERMONTH() As String
        Get
            Return ResourceManager.GetString("SALESPERMONTH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESPOPUPS() As String
        Get
            Return ResourceManager.GetString("SALESPOPUPS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESREPORT() As String
        Get
            Return ResourceManager.GetString("SALESREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESREPORTFORSALESTEAM() As String
        Get
            Return ResourceManager.GetString("SALESREPORTFORSALESTEAM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESREPORTWITHIMAGESAUTOCHECK() As String
        Get
            Return ResourceManager.GetString("SALESREPORTWITHIMAGESAUTOCHECK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESREPORTWITHIMAGESAUTOMATIC() As String
        Get
            Return ResourceManager.GetString("SALESREPORTWITHIMAGESAUTOMATIC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESRETURN() As String
        Get
            Return ResourceManager.GetString("SALESRETURN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESRETURNS() As String
        Get
            Return ResourceManager.GetString("SALESRETURNS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESREVENUE() As String
        Get
            Return ResourceManager.GetString("SALESREVENUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESSIMULATION() As String
        Get
            Return ResourceManager.GetString("SALESSIMULATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESSIMULATIONFEATURE() As String
        Get
            Return ResourceManager.GetString("SALESSIMULATIONFEATURE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESSIMULATIONPRICES() As String
        Get
            Return ResourceManager.GetString("SALESSIMULATIONPRICES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESSMSTEMPLATEUPDATEDSUCCESSFULLY_() As String
        Get
            Return ResourceManager.GetString("SALESSMSTEMPLATEUPDATEDSUCCESSFULLY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESSOURCE() As String
        Get
            Return ResourceManager.GetString("SALESSOURCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESSOURCEISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("SALESSOURCEISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESSOURCEMANDATORY() As String
        Get
            Return ResourceManager.GetString("SALESSOURCEMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESSOURCEMANDATORYIS() As String
        Get
            Return ResourceManager.GetString("SALESSOURCEMANDATORYIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESSUMMARY() As String
        Get
            Return ResourceManager.GetString("SALESSUMMARY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESمبيع() As String
        Get
            Return ResourceManager.GetString("SALESمبيع", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SALESمبيعات() As String
        Get
            Return ResourceManager.GetString("SALESمبيعات", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAMPLEDATA() As String
        Get
            Return ResourceManager.GetString("SAMPLEDATA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAMPLEICON() As String
        Get
            Return ResourceManager.GetString("SAMPLEICON", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVE() As String
        Get
            Return ResourceManager.GetString("SAVE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVE__CLOSE() As String
        Get
            Return ResourceManager.GetString("SAVE&&CLOSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVE__GOTOSALESORDER() As String
        Get
            Return ResourceManager.GetString("SAVE&&GOTOSALESORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVE__NEW() As String
        Get
            Return ResourceManager.GetString("SAVE&&NEW", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVE__PRINT() As String
        Get
            Return ResourceManager.GetString("SAVE&&PRINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVE__PUSHALLTOSALES() As String
        Get
            Return ResourceManager.GetString("SAVE&&PUSHALLTOSALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVE__PUSHTOSALES() As String
        Get
            Return ResourceManager.GetString("SAVE&&PUSHTOSALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEANDEXIT() As String
        Get
            Return ResourceManager.GetString("SAVEANDEXIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEANDMOVETOSTOCK_PRINTBARCODES_() As String
        Get
            Return ResourceManager.GetString("SAVEANDMOVETOSTOCK(PRINTBARCODES)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVECLIENTS() As String
        Get
            Return ResourceManager.GetString("SAVECLIENTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVECONSIGNMENT() As String
        Get
            Return ResourceManager.GetString("SAVECONSIGNMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEEXPENSE() As String
        Get
            Return ResourceManager.GetString("SAVEEXPENSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEITEM() As String
        Get
            Return ResourceManager.GetString("SAVEITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEITEMSTOGEMSINVENTORY() As String
        Get
            Return ResourceManager.GetString("SAVEITEMSTOGEMSINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEITEMSTOSTOCK() As String
        Get
            Return ResourceManager.GetString("SAVEITEMSTOSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEITEMSTOSTOCKSTONEDETAILS() As String
        Get
            Return ResourceManager.GetString("SAVEITEMSTOSTOCKSTONEDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEMIGRATEDDATATOSTOCK() As String
        Get
            Return ResourceManager.GetString("SAVEMIGRATEDDATATOSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEORUPDATE() As String
        Get
            Return ResourceManager.GetString("SAVEORUPDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEOTHERDETAILSBYBARCODE() As String
        Get
            Return ResourceManager.GetString("SAVEOTHERDETAILSBYBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEOTHERDETAILSBYEXTERNALREF_() As String
        Get
            Return ResourceManager.GetString("SAVEOTHERDETAILSBYEXTERNALREF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEPAYMENT() As String
        Get
            Return ResourceManager.GetString("SAVEPAYMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVEQUOTATION() As String
        Get
            Return ResourceManager.GetString("SAVEQUOTATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVESTARTTIME() As String
        Get
            Return ResourceManager.GetString("SAVESTARTTIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVESTONEDETAILSBYBARCODE() As String
        Get
            Return ResourceManager.GetString("SAVESTONEDETAILSBYBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVESTONEDETAILSBYEXTERNALREF_() As String
        Get
            Return ResourceManager.GetString("SAVESTONEDETAILSBYEXTERNALREF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVETEMPLATE() As String
        Get
            Return ResourceManager.GetString("SAVETEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVETEMPLATE__UPDATEPRICES() As String
        Get
            Return ResourceManager.GetString("SAVETEMPLATE&&UPDATEPRICES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVETIME() As String
        Get
            Return ResourceManager.GetString("SAVETIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVETOCONTACTS() As String
        Get
            Return ResourceManager.GetString("SAVETOCONTACTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SAVETRANSFER() As String
        Get
            Return ResourceManager.GetString("SAVETRANSFER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SCANBYBARCODE() As String
        Get
            Return ResourceManager.GetString("SCANBYBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SCANBYREPAIRORDER_() As String
        Get
            Return ResourceManager.GetString("SCANBYREPAIRORDER#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SCANBYSERIAL_() As String
        Get
            Return ResourceManager.GetString("SCANBYSERIAL#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SCANNEDITEMCARATCHECKIS_STOCKCARAT() As String
        Get
            Return ResourceManager.GetString("SCANNEDITEMCARATCHECKIS>STOCKCARAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SCANORDERBARCODE() As String
        Get
            Return ResourceManager.GetString("SCANORDERBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SCANORDERIEMBARCODE() As String
        Get
            Return ResourceManager.GetString("SCANORDERIEMBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SCHEDULELATESTVERSIONINSTALLATIONONNEXTRESTART() As String
        Get
            Return ResourceManager.GetString("SCHEDULELATESTVERSIONINSTALLATIONONNEXTRESTART", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SCREENRESOLUTION() As String
        Get
            Return ResourceManager.GetString("SCREENRESOLUTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCH() As String
        Get
            Return ResourceManager.GetString("SEARCH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHALLWAREHOUSES() As String
        Get
            Return ResourceManager.GetString("SEARCHALLWAREHOUSES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHALLWAREHOUSES1() As String
        Get
            Return ResourceManager.GetString("SEARCHALLWAREHOUSES1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHBOX() As String
        Get
            Return ResourceManager.GetString("SEARCHBOX", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHBYNAMEORMOBILE() As String
        Get
            Return ResourceManager.GetString("SEARCHBYNAMEORMOBILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHBYRINGSIZE() As String
        Get
            Return ResourceManager.GetString("SEARCHBYRINGSIZE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHBYSTONE() As String
        Get
            Return ResourceManager.GetString("SEARCHBYSTONE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHCONFIGURATIONHERE__() As String
        Get
            Return ResourceManager.GetString("SEARCHCONFIGURATIONHERE..", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHCONFIGURATIONHERE__1() As String
        Get
            Return ResourceManager.GetString("SEARCHCONFIGURATIONHERE..1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHCONFIGURATIONHERE__2() As String
        Get
            Return ResourceManager.GetString("SEARCHCONFIGURATIONHERE..2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHCRITERIAISMISSING_() As String
        Get
            Return ResourceManager.GetString("SEARCHCRITERIAISMISSING!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHEQUIV18K() As String
        Get
            Return ResourceManager.GetString("SEARCHEQUIV18K", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHEQUIV21K() As String
        Get
            Return ResourceManager.GetString("SEARCHEQUIV21K", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHFORITEM() As String
        Get
            Return ResourceManager.GetString("SEARCHFORITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHFROMDATE() As String
        Get
            Return ResourceManager.GetString("SEARCHFROMDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHITEM() As String
        Get
            Return ResourceManager.GetString("SEARCHITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHSTOCK() As String
        Get
            Return ResourceManager.GetString("SEARCHSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SEARCHTODATE() As String
        Get
            Return ResourceManager.GetString("SEARCHTODATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARY() As String
        Get
            Return ResourceManager.GetString("SECONDARY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARY_CURRENCY_FEATURE() As String
        Get
            Return ResourceManager.GetString("SECONDARY_CURRENCY_FEATURE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARY_CURRENCY_LABEL() As String
        Get
            Return ResourceManager.GetString("SECONDARY_CURRENCY_LABEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARY_CURRENCY_PO_AUTO_CHECKSETTOOFF_() As String
        Get
            Return ResourceManager.GetString("SECONDARY_CURRENCY_PO_AUTO_CHECKSETTOOFF!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARY_CURRENCY_PO_AUTO_CHECKSETTOON_() As String
        Get
            Return ResourceManager.GetString("SECONDARY_CURRENCY_PO_AUTO_CHECKSETTOON!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARY_CURRENCY_PO_LABOR_INCREASESETTO() As String
        Get
            Return ResourceManager.GetString("SECONDARY_CURRENCY_PO_LABOR_INCREASESETTO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARYBALANCE() As String
        Get
            Return ResourceManager.GetString("SECONDARYBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARYBALANCEAMOUNTISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("SECONDARYBALANCEAMOUNTISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARYCURRENCY() As String
        Get
            Return ResourceManager.GetString("SECONDARYCURRENCY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARYCURRENCYCONVERTER() As String
        Get
            Return ResourceManager.GetString("SECONDARYCURRENCYCONVERTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARYCURRENCYFEATURES() As String
        Get
            Return ResourceManager.GetString("SECONDARYCURRENCYFEATURES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARYCURRENCYPOAUTOCHECK() As String
        Get
            Return ResourceManager.GetString("SECONDARYCURRENCYPOAUTOCHECK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARYCURRENCYPOAUTOCHECKOFF() As String
        Get
            Return ResourceManager.GetString("SECONDARYCURRENCYPOAUTOCHECKOFF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARYCURRENCYPOAUTOCHECKON() As String
        Get
            Return ResourceManager.GetString("SECONDARYCURRENCYPOAUTOCHECKON", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARYCURRENCYPRICE() As String
        Get
            Return ResourceManager.GetString("SECONDARYCURRENCYPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARYCURRENCYWAREHOUSEFUNDSFEATUREHASBEEN() As String
        Get
            Return ResourceManager.GetString("SECONDARYCURRENCYWAREHOUSEFUNDSFEATUREHASBEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECONDARYCURREXCHANGERATE() As String
        Get
            Return ResourceManager.GetString("SECONDARYCURREXCHANGERATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SECRET() As String
        Get
            Return ResourceManager.GetString("SECRET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTACCOUNT() As String
        Get
            Return ResourceManager.GetString("SELECTACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTALLROWS() As String
        Get
            Return ResourceManager.GetString("SELECTALLROWS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTATTACHEMENTTODELETE() As String
        Get
            Return ResourceManager.GetString("SELECTATTACHEMENTTODELETE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTBACKCOLOR() As String
        Get
            Return ResourceManager.GetString("SELECTBACKCOLOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTCARDTYPE() As String
        Get
            Return ResourceManager.GetString("SELECTCARDTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTCLIENT() As String
        Get
            Return ResourceManager.GetString("SELECTCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTCLIENTNAME() As String
        Get
            Return ResourceManager.GetString("SELECTCLIENTNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTEDITEM() As String
        Get
            Return ResourceManager.GetString("SELECTEDITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTEDQTYDOESN_TEXISTINSTOCK() As String
        Get
            Return ResourceManager.GetString("SELECTEDQTYDOESN'TEXISTINSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTEDQTYISGREATERTHANPENDINGQTY() As String
        Get
            Return ResourceManager.GetString("SELECTEDQTYISGREATERTHANPENDINGQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTFORECOLOR() As String
        Get
            Return ResourceManager.GetString("SELECTFORECOLOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTMAINFILE() As String
        Get
            Return ResourceManager.GetString("SELECTMAINFILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTOTHERDETAILS() As String
        Get
            Return ResourceManager.GetString("SELECTOTHERDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTPROFILEID() As String
        Get
            Return ResourceManager.GetString("SELECTPROFILEID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTSTOCKTYPEFIRST() As String
        Get
            Return ResourceManager.GetString("SELECTSTOCKTYPEFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTSTONEDETAILS() As String
        Get
            Return ResourceManager.GetString("SELECTSTONEDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTSUCCESSFULLYEXECUTED() As String
        Get
            Return ResourceManager.GetString("SELECTSUCCESSFULLYEXECUTED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTSUPPLIER() As String
        Get
            Return ResourceManager.GetString("SELECTSUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTSUPPLIER1() As String
        Get
            Return ResourceManager.GetString("SELECTSUPPLIER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property SELECTTEMPLATEORWRITEANEWTEMAPLTENAMEANDCLICKONCREATETEMPLATE() As String
        Get
            Return ResourceManager.GetString("SELECTTEMPLATEORWRITEANEWTEMAPLTENAMEANDCLICKONCREATETEMPLATE", resourceCulture)
        End Get
    End Property

End Class
