Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property EXTERNAL_REF_NUMBERALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("EXTERNAL_REF_NUMBERALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXTERNALREF_() As String
        Get
            Return ResourceManager.GetString("EXTERNALREF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXTERNALREF_1() As String
        Get
            Return ResourceManager.GetString("EXTERNALREF#1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXTERNALURL() As String
        Get
            Return ResourceManager.GetString("EXTERNALURL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXTRACOST() As String
        Get
            Return ResourceManager.GetString("EXTRACOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXTRACTALLCONTROLSLABELSANDMSG() As String
        Get
            Return ResourceManager.GetString("EXTRACTALLCONTROLSLABELSANDMSG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXTRACTALLNAMES() As String
        Get
            Return ResourceManager.GetString("EXTRACTALLNAMES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXTRACTMSGBOXTEXT() As String
        Get
            Return ResourceManager.GetString("EXTRACTMSGBOXTEXT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXTRACTMSGBOXTITLE() As String
        Get
            Return ResourceManager.GetString("EXTRACTMSGBOXTITLE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXTRAPRICE() As String
        Get
            Return ResourceManager.GetString("EXTRAPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property EXTRAPRINT() As String
        Get
            Return ResourceManager.GetString("EXTRAPRINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FACEATTENDANCE() As String
        Get
            Return ResourceManager.GetString("FACEATTENDANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FACTORYOPERATIONS() As String
        Get
            Return ResourceManager.GetString("FACTORYOPERATIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIDELITYDISCOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("FIDELITYDISCOUNTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIDELITYFLAG() As String
        Get
            Return ResourceManager.GetString("FIDELITYFLAG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIELDSCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("FIELDSCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIELDSCANNOTBEEMPTY1() As String
        Get
            Return ResourceManager.GetString("FIELDSCANNOTBEEMPTY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILE() As String
        Get
            Return ResourceManager.GetString("FILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILEDESCRIPTION() As String
        Get
            Return ResourceManager.GetString("FILEDESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILEDOESN_TEXIST() As String
        Get
            Return ResourceManager.GetString("FILEDOESN'TEXIST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILENAMEISEMPTY_UPLOADNOTSUCCESSFUL() As String
        Get
            Return ResourceManager.GetString("FILENAMEISEMPTY;UPLOADNOTSUCCESSFUL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILESELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("FILESELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILESTILLBUSY_RETRY() As String
        Get
            Return ResourceManager.GetString("FILESTILLBUSY;RETRY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILETYESHOULDBETXT() As String
        Get
            Return ResourceManager.GetString("FILETYESHOULDBETXT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTER() As String
        Get
            Return ResourceManager.GetString("FILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBARCODE() As String
        Get
            Return ResourceManager.GetString("FILTERBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYACCOUNT() As String
        Get
            Return ResourceManager.GetString("FILTERBYACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYBARCODE() As String
        Get
            Return ResourceManager.GetString("FILTERBYBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYCATEGORY() As String
        Get
            Return ResourceManager.GetString("FILTERBYCATEGORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYCLIENT() As String
        Get
            Return ResourceManager.GetString("FILTERBYCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYCLIENTNAME() As String
        Get
            Return ResourceManager.GetString("FILTERBYCLIENTNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYDESCRIPTION() As String
        Get
            Return ResourceManager.GetString("FILTERBYDESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYDESCRIPTION_NAME() As String
        Get
            Return ResourceManager.GetString("FILTERBYDESCRIPTION/NAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYEMPLOYEE() As String
        Get
            Return ResourceManager.GetString("FILTERBYEMPLOYEE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYEMPLOYEENAME() As String
        Get
            Return ResourceManager.GetString("FILTERBYEMPLOYEENAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYENTRYDATE() As String
        Get
            Return ResourceManager.GetString("FILTERBYENTRYDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYEXTERNAL_() As String
        Get
            Return ResourceManager.GetString("FILTERBYEXTERNAL#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYINVGOLDWEIGHT() As String
        Get
            Return ResourceManager.GetString("FILTERBYINVGOLDWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYINVREF_() As String
        Get
            Return ResourceManager.GetString("FILTERBYINVREF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYIO_() As String
        Get
            Return ResourceManager.GetString("FILTERBYIO#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYJOBDESCRIPTION() As String
        Get
            Return ResourceManager.GetString("FILTERBYJOBDESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYNAME() As String
        Get
            Return ResourceManager.GetString("FILTERBYNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYNAME_MOBILE() As String
        Get
            Return ResourceManager.GetString("FILTERBYNAME/MOBILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYORDER_() As String
        Get
            Return ResourceManager.GetString("FILTERBYORDER#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYORDERLASTMODIFIEDDATE() As String
        Get
            Return ResourceManager.GetString("FILTERBYORDERLASTMODIFIEDDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYPOREF_() As String
        Get
            Return ResourceManager.GetString("FILTERBYPOREF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYREF_() As String
        Get
            Return ResourceManager.GetString("FILTERBYREF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYRM_() As String
        Get
            Return ResourceManager.GetString("FILTERBYRM#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYSERIAL_() As String
        Get
            Return ResourceManager.GetString("FILTERBYSERIAL#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYSOURCE() As String
        Get
            Return ResourceManager.GetString("FILTERBYSOURCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYSUPPLIER() As String
        Get
            Return ResourceManager.GetString("FILTERBYSUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYSUPPLIER_EMPLOYEE() As String
        Get
            Return ResourceManager.GetString("FILTERBYSUPPLIER/EMPLOYEE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERBYWEIGHTRANGE() As String
        Get
            Return ResourceManager.GetString("FILTERBYWEIGHTRANGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTEROPTION() As String
        Get
            Return ResourceManager.GetString("FILTEROPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERRATES() As String
        Get
            Return ResourceManager.GetString("FILTERRATES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FILTERTYPE() As String
        Get
            Return ResourceManager.GetString("FILTERTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINALCOST() As String
        Get
            Return ResourceManager.GetString("FINALCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINALCOST1() As String
        Get
            Return ResourceManager.GetString("FINALCOST1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINALCOST2() As String
        Get
            Return ResourceManager.GetString("FINALCOST2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINALCOST3() As String
        Get
            Return ResourceManager.GetString("FINALCOST3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINALCOST4() As String
        Get
            Return ResourceManager.GetString("FINALCOST4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINALCOSTPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("FINALCOSTPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINALIZEORDER() As String
        Get
            Return ResourceManager.GetString("FINALIZEORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINALIZETHEORDERFROMSALESPAGE() As String
        Get
            Return ResourceManager.GetString("FINALIZETHEORDERFROMSALESPAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINALPRICE() As String
        Get
            Return ResourceManager.GetString("FINALPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINALSELLINGPRICE() As String
        Get
            Return ResourceManager.GetString("FINALSELLINGPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINALVALUE() As String
        Get
            Return ResourceManager.GetString("FINALVALUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINGERPRINTACCESS() As String
        Get
            Return ResourceManager.GetString("FINGERPRINTACCESS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINGERPRINTNOTFOUND_() As String
        Get
            Return ResourceManager.GetString("FINGERPRINTNOTFOUND.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINGERPRINTWRONGORUSERDOESNOTEXIST() As String
        Get
            Return ResourceManager.GetString("FINGERPRINTWRONGORUSERDOESNOTEXIST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINISH() As String
        Get
            Return ResourceManager.GetString("FINISH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINISHED_DELIVERED() As String
        Get
            Return ResourceManager.GetString("FINISHED-DELIVERED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINISHED_NOTDELIVERED() As String
        Get
            Return ResourceManager.GetString("FINISHED-NOTDELIVERED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINISHEDBYFILTER() As String
        Get
            Return ResourceManager.GetString("FINISHEDBYFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINISHEDGOODS() As String
        Get
            Return ResourceManager.GetString("FINISHEDGOODS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINISHEDGOODSRECEPTION() As String
        Get
            Return ResourceManager.GetString("FINISHEDGOODSRECEPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINISHEDJOB() As String
        Get
            Return ResourceManager.GetString("FINISHEDJOB", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINISHEDJOBSFILTER() As String
        Get
            Return ResourceManager.GetString("FINISHEDJOBSFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FINISHORDER() As String
        Get
            Return ResourceManager.GetString("FINISHORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIRSTNAME() As String
        Get
            Return ResourceManager.GetString("FIRSTNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIXED_COST_DEFAULT() As String
        Get
            Return ResourceManager.GetString("FIXED_COST_DEFAULT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIXED_SELLING_DEFAULT() As String
        Get
            Return ResourceManager.GetString("FIXED_SELLING_DEFAULT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIXEDCOSTDEFAULT() As String
        Get
            Return ResourceManager.GetString("FIXEDCOSTDEFAULT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIXEDCOSTPRICE() As String
        Get
            Return ResourceManager.GetString("FIXEDCOSTPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIXEDLABORCOSTPRICE() As String
        Get
            Return ResourceManager.GetString("FIXEDLABORCOSTPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIXEDLABORPRICEUPDATEBYBULK() As String
        Get
            Return ResourceManager.GetString("FIXEDLABORPRICEUPDATEBYBULK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIXEDLABORSELLINGPRICE() As String
        Get
            Return ResourceManager.GetString("FIXEDLABORSELLINGPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIXEDSELLINGDEFAULT() As String
        Get
            Return ResourceManager.GetString("FIXEDSELLINGDEFAULT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FIXEDSELLINGPRICE() As String
        Get
            Return ResourceManager.GetString("FIXEDSELLINGPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FL() As String
        Get
            Return ResourceManager.GetString("FL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FORBANKACCOUNTS() As String
        Get
            Return ResourceManager.GetString("FORBANKACCOUNTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FORCLIENTS() As String
        Get
            Return ResourceManager.GetString("FORCLIENTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FOROTHERACCOUNTS() As String
        Get
            Return ResourceManager.GetString("FOROTHERACCOUNTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FORSUPPLIERADJUSTMENT_USEADD_DEDUCTFUNCTIONALITY_REMOVETHEADJUSTMENTOPTIONANDPRESSUPDATEAGAIN() As String
        Get
            Return ResourceManager.GetString("FORSUPPLIERADJUSTMENT,USEADD/DEDUCTFUNCTIONALITY,REMOVETHEADJUSTMENTOPTIONANDPRESSUPDATEAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FORSUPPLIERS() As String
        Get
            Return ResourceManager.GetString("FORSUPPLIERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FROM() As String
        Get
            Return ResourceManager.GetString("FROM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FROMAMOUNT() As String
        Get
            Return ResourceManager.GetString("FROMAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FROMDATE() As String
        Get
            Return ResourceManager.GetString("FROMDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FROMSTOCKMATERIAL() As String
        Get
            Return ResourceManager.GetString("FROMSTOCKMATERIAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FROMSUPPLIER() As String
        Get
            Return ResourceManager.GetString("FROMSUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FROMSUPPLIER_EMPLOYEE() As String
        Get
            Return ResourceManager.GetString("FROMSUPPLIER/EMPLOYEE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FROMWAREHOUSE_BRANCH() As String
        Get
            Return ResourceManager.GetString("FROMWAREHOUSE/BRANCH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FUNDS() As String
        Get
            Return ResourceManager.GetString("FUNDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FUNDSMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("FUNDSMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FUNDSREPORT() As String
        Get
            Return ResourceManager.GetString("FUNDSREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FUNDSSTATEMENT() As String
        Get
            Return ResourceManager.GetString("FUNDSSTATEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FUNDSSTATEMENTREPORT() As String
        Get
            Return ResourceManager.GetString("FUNDSSTATEMENTREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FUNDSSUMMARY() As String
        Get
            Return ResourceManager.GetString("FUNDSSUMMARY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FUNDSTRANSFERS() As String
        Get
            Return ResourceManager.GetString("FUNDSTRANSFERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FUNDTRANSFERS() As String
        Get
            Return ResourceManager.GetString("FUNDTRANSFERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property FUTURE_PAYMENTS_REMINDER() As String
        Get
            Return ResourceManager.GetString("FUTURE_PAYMENTS_REMINDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GAPBETWEENTAGS() As String
        Get
            Return ResourceManager.GetString("GAPBETWEENTAGS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEM_SHAPES() As String
        Get
            Return ResourceManager.GetString("GEM_SHAPES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMS() As String
        Get
            Return ResourceManager.GetString("GEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMS__STONES() As String
        Get
            Return ResourceManager.GetString("GEMS&&STONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMS_STONES() As String
        Get
            Return ResourceManager.GetString("GEMS&STONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSDISPATCH() As String
        Get
            Return ResourceManager.GetString("GEMSDISPATCH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSIMPORTEDSUCCESSFULLY_() As String
        Get
            Return ResourceManager.GetString("GEMSIMPORTEDSUCCESSFULLY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSINVENTORY() As String
        Get
            Return ResourceManager.GetString("GEMSINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSINVENTORYAUDITLOG() As String
        Get
            Return ResourceManager.GetString("GEMSINVENTORYAUDITLOG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSINVENTORYMAINTENANCE() As String
        Get
            Return ResourceManager.GetString("GEMSINVENTORYMAINTENANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSINVENTORYVALIDATIONRESET() As String
        Get
            Return ResourceManager.GetString("GEMSINVENTORYVALIDATIONRESET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSINVENTORYVALIDATIONRESETSUCCESSFULLYDONE_() As String
        Get
            Return ResourceManager.GetString("GEMSINVENTORYVALIDATIONRESETSUCCESSFULLYDONE.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSINVENTORYVALUE() As String
        Get
            Return ResourceManager.GetString("GEMSINVENTORYVALUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSITEMS() As String
        Get
            Return ResourceManager.GetString("GEMSITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSMAINTENANCEAUTOMATICRAPNET() As String
        Get
            Return ResourceManager.GetString("GEMSMAINTENANCEAUTOMATICRAPNET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSMAINTENANCEAUTOMATICRAPNETFEATUREIS() As String
        Get
            Return ResourceManager.GetString("GEMSMAINTENANCEAUTOMATICRAPNETFEATUREIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSNEWINVENTORY() As String
        Get
            Return ResourceManager.GetString("GEMSNEWINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSPODISABLEDISCOUNT() As String
        Get
            Return ResourceManager.GetString("GEMSPODISABLEDISCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSPRINTBUTTONSAREALLMANDATORY_() As String
        Get
            Return ResourceManager.GetString("GEMSPRINTBUTTONSAREALLMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSPURCHASEPRICE_CTONLY() As String
        Get
            Return ResourceManager.GetString("GEMSPURCHASEPRICE/CTONLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSPURCHASEPRICEPERCARATONLYHASBEEN() As String
        Get
            Return ResourceManager.GetString("GEMSPURCHASEPRICEPERCARATONLYHASBEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSRANGES() As String
        Get
            Return ResourceManager.GetString("GEMSRANGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSREMAININGITEMSREPORT() As String
        Get
            Return ResourceManager.GetString("GEMSREMAININGITEMSREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSREPORTPRINT1() As String
        Get
            Return ResourceManager.GetString("GEMSREPORTPRINT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSREPORTPRINT2() As String
        Get
            Return ResourceManager.GetString("GEMSREPORTPRINT2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSREPORTPRINT3() As String
        Get
            Return ResourceManager.GetString("GEMSREPORTPRINT3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSREPORTPRINT4() As String
        Get
            Return ResourceManager.GetString("GEMSREPORTPRINT4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSREPORTPRINT5() As String
        Get
            Return ResourceManager.GetString("GEMSREPORTPRINT5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GEMSVALIDATION() As String
        Get
            Return ResourceManager.GetString("GEMSVALIDATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GENERALFEATURES() As String
        Get
            Return ResourceManager.GetString("GENERALFEATURES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GENERATEBILL() As String
        Get
            Return ResourceManager.GetString("GENERATEBILL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GENERATEINVOICE() As String
        Get
            Return ResourceManager.GetString("GENERATEINVOICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GENERATESALARY() As String
        Get
            Return ResourceManager.GetString("GENERATESALARY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GENERICFUNCTIONS() As String
        Get
            Return ResourceManager.GetString("GENERICFUNCTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GETCACHETTE_() As String
        Get
            Return ResourceManager.GetString("GETCACHETTE#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GETCACHETTE_1() As String
        Get
            Return ResourceManager.GetString("GETCACHETTE#1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GETCODE() As String
        Get
            Return ResourceManager.GetString("GETCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GETLATESTRAPNETPRICE() As String
        Get
            Return ResourceManager.GetString("GETLATESTRAPNETPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GETNEWREF_() As String
        Get
            Return ResourceManager.GetString("GETNEWREF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GIFTVOUCHER() As String
        Get
            Return ResourceManager.GetString("GIFTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GIVEGOLD_FROMSUPPLIER1TOSUPPLIER2() As String
        Get
            Return ResourceManager.GetString("GIVEGOLD-FROMSUPPLIER1TOSUPPLIER2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GIVING() As String
        Get
            Return ResourceManager.GetString("GIVING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GIVINGITEMS() As String
        Get
            Return ResourceManager.GetString("GIVINGITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GIVINGMODULE() As String
        Get
            Return ResourceManager.GetString("GIVINGMODULE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GIVINGPRODUCTS() As String
        Get
            Return ResourceManager.GetString("GIVINGPRODUCTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GIVINGSECTION() As String
        Get
            Return ResourceManager.GetString("GIVINGSECTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GIVINGTYPE() As String
        Get
            Return ResourceManager.GetString("GIVINGTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GIVINGTYPEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("GIVINGTYPEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD() As String
        Get
            Return ResourceManager.GetString("GOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD_G_() As String
        Get
            Return ResourceManager.GetString("GOLD(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD_PURCHASE() As String
        Get
            Return ResourceManager.GetString("GOLD_PURCHASE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD_PURCHASE_AUTO_CHECKED_RECEIPTSETTOOFF_() As String
        Get
            Return ResourceManager.GetString("GOLD_PURCHASE_AUTO_CHECKED_RECEIPTSETTOOFF!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD_PURCHASE_SALES() As String
        Get
            Return ResourceManager.GetString("GOLD_PURCHASE_SALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD_SILVER_PLATINUM() As String
        Get
            Return ResourceManager.GetString("GOLD/SILVER/PLATINUM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD_SILVER_PLATINUM_OTHERINVENTORYMAINTENANCE() As String
        Get
            Return ResourceManager.GetString("GOLD/SILVER/PLATINUM/OTHERINVENTORYMAINTENANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD14K_G_() As String
        Get
            Return ResourceManager.GetString("GOLD14K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD18K_G_() As String
        Get
            Return ResourceManager.GetString("GOLD18K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD21K_G_() As String
        Get
            Return ResourceManager.GetString("GOLD21K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD22K_G_() As String
        Get
            Return ResourceManager.GetString("GOLD22K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD24K_G_() As String
        Get
            Return ResourceManager.GetString("GOLD24K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD995() As String
        Get
            Return ResourceManager.GetString("GOLD995", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD995BALANCE() As String
        Get
            Return ResourceManager.GetString("GOLD995BALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD995BALANCE1() As String
        Get
            Return ResourceManager.GetString("GOLD995BALANCE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLD995TURNOVER() As String
        Get
            Return ResourceManager.GetString("GOLD995TURNOVER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDACCOUNT_CASH() As String
        Get
            Return ResourceManager.GetString("GOLDACCOUNT-CASH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDACCOUNT_CHEQUE() As String
        Get
            Return ResourceManager.GetString("GOLDACCOUNT-CHEQUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDACCOUNT_GOLD() As String
        Get
            Return ResourceManager.GetString("GOLDACCOUNT-GOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDACCOUNT_PAYINCASH_OUNSE__() As String
        Get
            Return ResourceManager.GetString("GOLDACCOUNT-PAYINCASH(OUNSE+)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDACOUNT_PAYINGOLD() As String
        Get
            Return ResourceManager.GetString("GOLDACOUNT-PAYINGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDAMOUNT() As String
        Get
            Return ResourceManager.GetString("GOLDAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDAMOUNT_995_() As String
        Get
            Return ResourceManager.GetString("GOLDAMOUNT(995)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDAMOUNT_G_() As String
        Get
            Return ResourceManager.GetString("GOLDAMOUNT(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDAMOUNTDEDCUTED() As String
        Get
            Return ResourceManager.GetString("GOLDAMOUNTDEDCUTED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDAMOUNTDEDUCTED_ANDPAYMENTAMOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("GOLDAMOUNTDEDUCTED,ANDPAYMENTAMOUNTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDAMOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("GOLDAMOUNTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDAMOUNTPAID() As String
        Get
            Return ResourceManager.GetString("GOLDAMOUNTPAID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDBALANCE14K_G_() As String
        Get
            Return ResourceManager.GetString("GOLDBALANCE14K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDBALANCE18K_G_() As String
        Get
            Return ResourceManager.GetString("GOLDBALANCE18K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDBALANCE21K_G_() As String
        Get
            Return ResourceManager.GetString("GOLDBALANCE21K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDBALANCE22K_G_() As String
        Get
            Return ResourceManager.GetString("GOLDBALANCE22K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDBALANCE24K_G_() As String
        Get
            Return ResourceManager.GetString("GOLDBALANCE24K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDBUYINGRATESAREMANDATORY() As String
        Get
            Return ResourceManager.GetString("GOLDBUYINGRATESAREMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDCHART() As String
        Get
            Return ResourceManager.GetString("GOLDCHART", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDCOLOR() As String
        Get
            Return ResourceManager.GetString("GOLDCOLOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDDISMANTLING() As String
        Get
            Return ResourceManager.GetString("GOLDDISMANTLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDDISMANTLINGMAPPING() As String
        Get
            Return ResourceManager.GetString("GOLDDISMANTLINGMAPPING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDFUNDS() As String
        Get
            Return ResourceManager.GetString("GOLDFUNDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property GOLDGRAM() As String
        Get
            Return ResourceManager.GetString("GOLDGRAM", resourceCulture)
        End Get
    End Property

End Class
