
Partial Friend Class RS_SwitchLanguage
    
    '''<summary>
    '''  Looks up a localized string similar to SUPPLIERS GOLD.
    '''</summary>
    Friend Shared ReadOnly Property SUPPLIERSGOLD() As String
        Get
            Return ResourceManager.GetString("SUPPLIERSGOLD", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SUPPLIERS MANAGEMENT.
    '''</summary>
    Friend Shared ReadOnly Property SUPPLIERSMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("SUPPLIERSMANAGEMENT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to PENDING GOLD BALANCES.
    '''</summary>
    Friend Shared ReadOnly Property SUPPLIERSPENDINGGOLDBALANCES() As String
        Get
            Return ResourceManager.GetString("SUPPLIERSPENDINGGOLDBALANCES", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to PENDING BALANCE IN USD.
    '''</summary>
    Friend Shared ReadOnly Property SUPPLIERSPENDINGMONEYBALANCES() As String
        Get
            Return ResourceManager.GetString("SUPPLIERSPENDINGMONEYBALANCES", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SUPPLIER PURCHASES.
    '''</summary>
    Friend Shared ReadOnly Property SUPPLIERSPURCHASES() As String
        Get
            Return ResourceManager.GetString("SUPPLIERSPURCHASES", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SUPPLIER STATEMENT.
    '''</summary>
    Friend Shared ReadOnly Property SUPPLIERSTATEMENT() As String
        Get
            Return ResourceManager.GetString("SUPPLIERSTATEMENT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Supplier successfully deleted..
    '''</summary>
    Friend Shared ReadOnly Property SUPPLIERSUCCESSFULLYDELETED() As String
        Get
            Return ResourceManager.GetString("SUPPLIERSUCCESSFULLYDELETED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Supplier successfully saved.
    '''</summary>
    Friend Shared ReadOnly Property SUPPLIERSUCCESSFULLYSAVED() As String
        Get
            Return ResourceManager.GetString("SUPPLIERSUCCESSFULLYSAVED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Supplier successfully updated..
    '''</summary>
    Friend Shared ReadOnly Property SUPPLIERSUCCESSFULLYUPDATED() As String
        Get
            Return ResourceManager.GetString("SUPPLIERSUCCESSFULLYUPDATED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SUPPLIER USD.
    '''</summary>
    Friend Shared ReadOnly Property SUPPLIERSUSD() As String
        Get
            Return ResourceManager.GetString("SUPPLIERSUSD", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Supplier name is mandatory..
    '''</summary>
    Friend Shared ReadOnly Property SUPPLIERTOISMANDATORY() As String
        Get
            Return ResourceManager.GetString("SUPPLIERTOISMANDATORY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SWIPE THE MAGENTIC CARD TO PROCEED.
    '''</summary>
    Friend Shared ReadOnly Property SWIPETHEMAGENTICCARDTOPROCEED() As String
        Get
            Return ResourceManager.GetString("SWIPETHEMAGENTICCARDTOPROCEED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Switch Counter.
    '''</summary>
    Friend Shared ReadOnly Property SWITCHCOUNTER() As String
        Get
            Return ResourceManager.GetString("SWITCHCOUNTER", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to The user has no allowed counters please contact your manager.
    '''</summary>
    Friend Shared ReadOnly Property SWITCHCOUNTERS() As String
        Get
            Return ResourceManager.GetString("SWITCHCOUNTERS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SWITCH LANGUAGE.
    '''</summary>
    Friend Shared ReadOnly Property SWITCHLANGUAGE() As String
        Get
            Return ResourceManager.GetString("SWITCHLANGUAGE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SWITCH USER.
    '''</summary>
    Friend Shared ReadOnly Property SWITCHUSER() As String
        Get
            Return ResourceManager.GetString("SWITCHUSER", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SYMMETRY.
    '''</summary>
    Friend Shared ReadOnly Property SYMMETRY() As String
        Get
            Return ResourceManager.GetString("SYMMETRY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SYNC DIRECTORY.
    '''</summary>
    Friend Shared ReadOnly Property SYNCDIRECTORY() As String
        Get
            Return ResourceManager.GetString("SYNCDIRECTORY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Synchronization was done successfully.
    '''</summary>
    Friend Shared ReadOnly Property SYNCDONE() As String
        Get
            Return ResourceManager.GetString("SYNCDONE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SYSTEM WILL INSTALL THE LATEST VERSION ON THE NEXTRESTART !.
    '''</summary>
    Friend Shared ReadOnly Property SYSTEMWILLINSTALLTHELATESTVERSIONONTHENEXTRESTART_() As String
        Get
            Return ResourceManager.GetString("SYSTEMWILLINSTALLTHELATESTVERSIONONTHENEXTRESTART!", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SYSTEM WILL STOP IN 5 WHILE TO PERFORM THE UPDATE !.
    '''</summary>
    Friend Shared ReadOnly Property SYSTEMWILLSTOPINWHILETOPERFORMTHEUPDATE_() As String
        Get
            Return ResourceManager.GetString("SYSTEMWILLSTOPINWHILETOPERFORMTHEUPDATE!", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T. Total Cost.
    '''</summary>
    Friend Shared ReadOnly Property T_COST() As String
        Get
            Return ResourceManager.GetString("T.COST", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T. LABOR.
    '''</summary>
    Friend Shared ReadOnly Property T_LABOR() As String
        Get
            Return ResourceManager.GetString("T.LABOR", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T.BARCODE.
    '''</summary>
    Friend Shared ReadOnly Property T_S_BARCODE() As String
        Get
            Return ResourceManager.GetString("T_S_BARCODE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T. SELLING.
    '''</summary>
    Friend Shared ReadOnly Property T_SELLING() As String
        Get
            Return ResourceManager.GetString("T.SELLING", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T1.
    '''</summary>
    Friend Shared ReadOnly Property T1() As String
        Get
            Return ResourceManager.GetString("T1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T10.
    '''</summary>
    Friend Shared ReadOnly Property T10() As String
        Get
            Return ResourceManager.GetString("T10", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T11.
    '''</summary>
    Friend Shared ReadOnly Property T11() As String
        Get
            Return ResourceManager.GetString("T11", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T12.
    '''</summary>
    Friend Shared ReadOnly Property T12() As String
        Get
            Return ResourceManager.GetString("T12", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T13.
    '''</summary>
    Friend Shared ReadOnly Property T13() As String
        Get
            Return ResourceManager.GetString("T13", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T2.
    '''</summary>
    Friend Shared ReadOnly Property T2() As String
        Get
            Return ResourceManager.GetString("T2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T3.
    '''</summary>
    Friend Shared ReadOnly Property T3() As String
        Get
            Return ResourceManager.GetString("T3", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T4.
    '''</summary>
    Friend Shared ReadOnly Property T4() As String
        Get
            Return ResourceManager.GetString("T4", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T5.
    '''</summary>
    Friend Shared ReadOnly Property T5() As String
        Get
            Return ResourceManager.GetString("T5", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T6.
    '''</summary>
    Friend Shared ReadOnly Property T6() As String
        Get
            Return ResourceManager.GetString("T6", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T7.
    '''</summary>
    Friend Shared ReadOnly Property T7() As String
        Get
            Return ResourceManager.GetString("T7", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T8.
    '''</summary>
    Friend Shared ReadOnly Property T8() As String
        Get
            Return ResourceManager.GetString("T8", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to T9.
    '''</summary>
    Friend Shared ReadOnly Property T9() As String
        Get
            Return ResourceManager.GetString("T9", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Table%.
    '''</summary>
    Friend Shared ReadOnly Property TABLE_() As String
        Get
            Return ResourceManager.GetString("TABLE%", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAG DETAILS.
    '''</summary>
    Friend Shared ReadOnly Property TAGDETAILS() As String
        Get
            Return ResourceManager.GetString("TAGDETAILS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Gold Weight(a).
    '''</summary>
    Friend Shared ReadOnly Property TAGGEDWEIGHT_A_() As String
        Get
            Return ResourceManager.GetString("TAGGEDWEIGHT(A)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to   TAGGED WEIGHT (B).
    '''</summary>
    Friend Shared ReadOnly Property TAGGEDWEIGHT_B_() As String
        Get
            Return ResourceManager.GetString("TAGGEDWEIGHT(B)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAGGEDWEIGHTA.
    '''</summary>
    Friend Shared ReadOnly Property TAGGEDWEIGHTA() As String
        Get
            Return ResourceManager.GetString("TAGGEDWEIGHTA", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAGGEDWEIGHTB.
    '''</summary>
    Friend Shared ReadOnly Property TAGGEDWEIGHTB() As String
        Get
            Return ResourceManager.GetString("TAGGEDWEIGHTB", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAG HEIGHT.
    '''</summary>
    Friend Shared ReadOnly Property TAGHEIGHT() As String
        Get
            Return ResourceManager.GetString("TAGHEIGHT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAG LAYOUT.
    '''</summary>
    Friend Shared ReadOnly Property TAGLAYOUT() As String
        Get
            Return ResourceManager.GetString("TAGLAYOUT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAGS.
    '''</summary>
    Friend Shared ReadOnly Property TAGS() As String
        Get
            Return ResourceManager.GetString("TAGS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAG WIDTH.
    '''</summary>
    Friend Shared ReadOnly Property TAGWIDTH() As String
        Get
            Return ResourceManager.GetString("TAGWIDTH", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAG WT.
    '''</summary>
    Friend Shared ReadOnly Property TAGWT() As String
        Get
            Return ResourceManager.GetString("TAGWT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAG WT2.
    '''</summary>
    Friend Shared ReadOnly Property TAGWT2() As String
        Get
            Return ResourceManager.GetString("TAGWT2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TARGET DB NAME.
    '''</summary>
    Friend Shared ReadOnly Property TARGETDBNAME() As String
        Get
            Return ResourceManager.GetString("TARGETDBNAME", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TARGET DIRECTORY.
    '''</summary>
    Friend Shared ReadOnly Property TARGETDIRECTORY() As String
        Get
            Return ResourceManager.GetString("TARGETDIRECTORY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TARGET LOCATION.
    '''</summary>
    Friend Shared ReadOnly Property TARGETLOCATION() As String
        Get
            Return ResourceManager.GetString("TARGETLOCATION", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Target qty is mandatory..
    '''</summary>
    Friend Shared ReadOnly Property TARGETQTYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TARGETQTYISMANDATORY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Target stone qty is mandatory..
    '''</summary>
    Friend Shared ReadOnly Property TARGETSTONEQTYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TARGETSTONEQTYISMANDATORY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TARGET WAREHOUSE.
    '''</summary>
    Friend Shared ReadOnly Property TARGETWAREHOUSE() As String
        Get
            Return ResourceManager.GetString("TARGETWAREHOUSE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Target weight is mandatory..
    '''</summary>
    Friend Shared ReadOnly Property TARGETWEIGHTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TARGETWEIGHTISMANDATORY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAX.
    '''</summary>
    Friend Shared ReadOnly Property TAX() As String
        Get
            Return ResourceManager.GetString("TAX", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAX#.
    '''</summary>
    Friend Shared ReadOnly Property TAX_() As String
        Get
            Return ResourceManager.GetString("TAX#", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAX CONTROL AT SALES ORDER.
    '''</summary>
    Friend Shared ReadOnly Property TAXCONTROLATSALESORDER() As String
        Get
            Return ResourceManager.GetString("TAXCONTROLATSALESORDER", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAX CONTROL AT SALES ORDER IS SET TO.
    '''</summary>
    Friend Shared ReadOnly Property TAXCONTROLATSALESORDERISSETTO() As String
        Get
            Return ResourceManager.GetString("TAXCONTROLATSALESORDERISSETTO", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAX EXCHANGE RATE.
    '''</summary>
    Friend Shared ReadOnly Property TAXEXCHANGERATE() As String
        Get
            Return ResourceManager.GetString("TAXEXCHANGERATE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TAX ON NET PROFIT.
    '''</summary>
    Friend Shared ReadOnly Property TAXONNETPROFIT() As String
        Get
            Return ResourceManager.GetString("TAXONNETPROFIT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TD%.
    '''</summary>
    Friend Shared ReadOnly Property TD_() As String
        Get
            Return ResourceManager.GetString("TD%", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TECHNICAL IMAGE.
    '''</summary>
    Friend Shared ReadOnly Property TECHNICALIMAGE() As String
        Get
            Return ResourceManager.GetString("TECHNICALIMAGE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TECHNICAL SHEET.
    '''</summary>
    Friend Shared ReadOnly Property TECHNICALSHEET() As String
        Get
            Return ResourceManager.GetString("TECHNICALSHEET", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEMPLATE 2.
    '''</summary>
    Friend Shared ReadOnly Property TEMPLATE2() As String
        Get
            Return ResourceManager.GetString("TEMPLATE2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEMPLATE 3.
    '''</summary>
    Friend Shared ReadOnly Property TEMPLATE3() As String
        Get
            Return ResourceManager.GetString("TEMPLATE3", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Template Already exist..
    '''</summary>
    Friend Shared ReadOnly Property TEMPLATEALREADYEXIST() As String
        Get
            Return ResourceManager.GetString("TEMPLATEALREADYEXIST", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Template Already exist ! enter another template name.
    '''</summary>
    Friend Shared ReadOnly Property TEMPLATEALREADYEXIST1() As String
        Get
            Return ResourceManager.GetString("TEMPLATEALREADYEXIST1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Template name is mandatory..
    '''</summary>
    Friend Shared ReadOnly Property TEMPLATENAMEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TEMPLATENAMEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Template Selection Is mandatory ( Start Assigning Permissions to the Template Selected ).
    '''</summary>
    Friend Shared ReadOnly Property TEMPLATESELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TEMPLATESELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Template Selection Is mandatory ( Start Creating A Template With Permission ).
    '''</summary>
    Friend Shared ReadOnly Property TEMPLATESELECTIONISMANDATORY1() As String
        Get
            Return ResourceManager.GetString("TEMPLATESELECTIONISMANDATORY1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Template was successfully applied !.
    '''</summary>
    Friend Shared ReadOnly Property TEMPLATESUCCESSFULLYAPPLIED_() As String
        Get
            Return ResourceManager.GetString("TEMPLATESUCCESSFULLYAPPLIED!", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Template Successfully Saved.
    '''</summary>
    Friend Shared ReadOnly Property TEMPLATESUCCESSFULLYSAVED() As String
        Get
            Return ResourceManager.GetString("TEMPLATESUCCESSFULLYSAVED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TENANT.
    '''</summary>
    Friend Shared ReadOnly Property TENANT() As String
        Get
            Return ResourceManager.GetString("TENANT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEST.
    '''</summary>
    Friend Shared ReadOnly Property TEST() As String
        Get
            Return ResourceManager.GetString("TEST", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEST1.
    '''</summary>
    Friend Shared ReadOnly Property TEST1() As String
        Get
            Return ResourceManager.GetString("TEST1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEST123.
    '''</summary>
    Friend Shared ReadOnly Property TEST123() As String
        Get
            Return ResourceManager.GetString("TEST123", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEST124.
    '''</summary>
    Friend Shared ReadOnly Property TEST124() As String
        Get
            Return ResourceManager.GetString("TEST124", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEST2.
    '''</summary>
    Friend Shared ReadOnly Property TEST2() As String
        Get
            Return ResourceManager.GetString("TEST2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEST BUTTON.
    '''</summary>
    Friend Shared ReadOnly Property TESTBUTTON() As String
        Get
            Return ResourceManager.GetString("TESTBUTTON", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEST EMAIL.
    '''</summary>
    Friend Shared ReadOnly Property TESTEMAIL() As String
        Get
            Return ResourceManager.GetString("TESTEMAIL", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEST INVOICE PRINT.
    '''</summary>
    Friend Shared ReadOnly Property TESTINVPRINT() As String
        Get
            Return ResourceManager.GetString("TESTINVPRINT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEST MOBILE#.
    '''</summary>
    Friend Shared ReadOnly Property TESTMOBILE_() As String
        Get
            Return ResourceManager.GetString("TESTMOBILE#", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Test Mobile.
    '''</summary>
    Friend Shared ReadOnly Property TESTMOBILE_1() As String
        Get
            Return ResourceManager.GetString("TESTMOBILE#1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Test Mobile Number Is mandatory.
    '''</summary>
    Friend Shared ReadOnly Property TESTMOBILENUMBERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TESTMOBILENUMBERISMANDATORY", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEST PRINT.
    '''</summary>
    Friend Shared ReadOnly Property TESTPRINT() As String
        Get
            Return ResourceManager.GetString("TESTPRINT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEST SMS.
    '''</summary>
    Friend Shared ReadOnly Property TESTSMS() As String
        Get
            Return ResourceManager.GetString("TESTSMS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEXT ON SCREEN.
    '''</summary>
    Friend Shared ReadOnly Property TEXTONSCREEN() As String
        Get
            Return ResourceManager.GetString("TEXTONSCREEN", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TEXT SIZE.
    '''</summary>
    Friend Shared ReadOnly Property TEXTSIZE() As String
        Get
            Return ResourceManager.GetString("TEXTSIZE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TG_ALLOW_ZERO_GOLD_PRDUCTION.
    '''</summary>
    Friend Shared ReadOnly Property TG_ALLOW_ZERO_GOLD_PRDUCTION() As String
        Get
            Return ResourceManager.GetString("TG_ALLOW_ZERO_GOLD_PRDUCTION", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THANK YOU SMS.
    '''</summary>
    Friend Shared ReadOnly Property THANKYOUSMS() As String
        Get
            Return ResourceManager.GetString("THANKYOUSMS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THE BARCODE BEHIND THIS STOCK NO LONGER EXISTS.
    '''</summary>
    Friend Shared ReadOnly Property THEBARCODEBEHINDTHISSTOCKNOLONGEREXISTS() As String
        Get
            Return ResourceManager.GetString("THEBARCODEBEHINDTHISSTOCKNOLONGEREXISTS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THE FOLLOWING CATEGORIES ARE MISSING IN THE SETUP :.
    '''</summary>
    Friend Shared ReadOnly Property THEFOLLOWINGCATEGORIESAREMISSINGINTHESETUP_() As String
        Get
            Return ResourceManager.GetString("THEFOLLOWINGCATEGORIESAREMISSINGINTHESETUP:", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THE ITEM.
    '''</summary>
    Friend Shared ReadOnly Property THEITEM() As String
        Get
            Return ResourceManager.GetString("THEITEM", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Shared ReadOnly Property BRIMELIA_JEWLERYERPSOLUTIONWWW_BRIMELIA_COM__() As String
        Get
            Return ResourceManager.GetString("BRIMELIA-JEWLERYERPSOLUTIONWWW.BRIMELIA.COM**", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THERE ARE NO RETURNED ITEMS !.
    '''</summary>
    Friend Shared ReadOnly Property THEREARENORETURNEDITEMS_() As String
        Get
            Return ResourceManager.GetString("THEREARENORETURNEDITEMS!", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to There is a difference between the RAP Net price and the provided Price in the Excel.
    '''</summary>
    Friend Shared ReadOnly Property THEREISADIFFERENCEBETWEENTHERAPNETPRICEANDTHEPROVIDEDPRICEINTHEEXCEL() As String
        Get
            Return ResourceManager.GetString("THEREISADIFFERENCEBETWEENTHERAPNETPRICEANDTHEPROVIDEDPRICEINTHEEXCEL", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to There is an issue with the BarCode.
    '''SaveToStock is not allowed.
    '''Re-Assign the category and make sure that the barcode is set..
    '''</summary>
    Friend Shared ReadOnly Property THEREISANISSUEWITHTHEBARCODE_SAVETOSTOCKISNOTALLOWED_RE_ASSIGNTHECATEGORYANDMAKESURETHATTHEBARCODEISSET_() As String
        Get
            Return ResourceManager.GetString("THEREISANISSUEWITHTHEBARCODE.SAVETOSTOCKISNOTALLOWED.RE-ASSIGNTHECATEGORYANDMAKESURET" & _
                    "HATTHEBARCODEISSET.", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to There is an issue with the total GOLD/SILVER/PLATINUMWeight.
    '''SaveToStock is not allowed.
    '''Re-Assign the equivalent 18K and/or equivalent Silver 952..
    '''</summary>
    Friend Shared ReadOnly Property THEREISANISSUEWITHTHETOTALGOLD_SILVER_PLATINUMWEIGHT_SAVETOSTOCKISNOTALLOWED_RE_ASSIGNTHEEQUIVALENT18KAND_OREQUIVALENTSILVER952_() As String
        Get
            Return ResourceManager.GetString("THEREISANISSUEWITHTHETOTALGOLD/SILVER/PLATINUMWEIGHT.SAVETOSTOCKISNOTALLOWED.RE-ASSIGN" & _
                    "THEEQUIVALENT18KAND/OREQUIVALENTSILVER952.", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to The Repair Item.
    '''</summary>
    Friend Shared ReadOnly Property THEREPAIRITEM() As String
        Get
            Return ResourceManager.GetString("THEREPAIRITEM", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THIS CLIENT HAS NO DISCOUNT ! , UPDATE CLIENT DETAILS THEN ENTRY AGAIN.
    '''</summary>
    Friend Shared ReadOnly Property THISCLIENTHASNODISCOUNT__UPDATECLIENTDETAILSTHENTRYAGAIN_() As String
        Get
            Return ResourceManager.GetString("THISCLIENTHASNODISCOUNT!,UPDATECLIENTDETAILSTHENTRYAGAIN.", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THIS IS A SYSTEM TEMPLATE AND CAN&apos;T BE DELETED.
    '''</summary>
    Friend Shared ReadOnly Property THISISASYSTEMTEMPLATEANDCAN_TBEDELETED() As String
        Get
            Return ResourceManager.GetString("THISISASYSTEMTEMPLATEANDCAN'TBEDELETED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THIS IS A SYSTEM TEMPLATE AND CAN&apos;T BE UPDATED. CREATE A NEW ONE IF NEEDED.
    '''</summary>
    Friend Shared ReadOnly Property THISISASYSTEMTEMPLATEANDCAN_TBEUPDATED_CREATEANEWONEIFNEEDED() As String
        Get
            Return ResourceManager.GetString("THISISASYSTEMTEMPLATEANDCAN'TBEUPDATED.CREATEANEWONEIFNEEDED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to This Is a System Template And Cant Be Deleted.
    '''</summary>
    Friend Shared ReadOnly Property THISISASYSTEMTEMPLATEANDCANTBEDELETED() As String
        Get
            Return ResourceManager.GetString("THISISASYSTEMTEMPLATEANDCANTBEDELETED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to This Is a System Template And Cant Be Updated. Create a new One if Needed.
    '''</summary>
    Friend Shared ReadOnly Property THISISASYSTEMTEMPLATEANDCANTBEUPDATEDCREATEANEWONEIFNEEDED() As String
        Get
            Return ResourceManager.GetString("THISISASYSTEMTEMPLATEANDCANTBEUPDATEDCREATEANEWONEIFNEEDED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THIS OPTION IS NOT AVAILABLE FOR BULK ITEMS.
    '''</summary>
    Friend Shared ReadOnly Property THISOPTIONISNOTAVAILABLEFORBULKITEMS() As String
        Get
            Return ResourceManager.GetString("THISOPTIONISNOTAVAILABLEFORBULKITEMS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THIS ORDER DOESN&apos;T EXIST !.
    '''</summary>
    Friend Shared ReadOnly Property THISORDERDOESN_TEXIST_() As String
        Get
            Return ResourceManager.GetString("THISORDERDOESN'TEXIST!", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THIS ORDER WAS ALREADY PUSHED TO ONLINE ORDER !.
    '''</summary>
    Friend Shared ReadOnly Property THISORDERWASALREADYPUSHEDTOONLINEORDER_() As String
        Get
            Return ResourceManager.GetString("THISORDERWASALREADYPUSHEDTOONLINEORDER!", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to THUMBNAIL:.
    '''</summary>
    Friend Shared ReadOnly Property THUMBNAIL_() As String
        Get
            Return ResourceManager.GetString("THUMBNAIL:", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to @To Amount.
    '''</summary>
    Friend Shared ReadOnly Property TOAMOUNT() As String
        Get
            Return ResourceManager.GetString("TOAMOUNT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to @To Date.
    '''</summary>
    Friend Shared ReadOnly Property TODATE() As String
        Get
            Return ResourceManager.GetString("TODATE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOOLS MENU.
    '''</summary>
    Friend Shared ReadOnly Property TOOLMENU() As String
        Get
            Return ResourceManager.GetString("TOOLMENU", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOOLS.
    '''</summary>
    Friend Shared ReadOnly Property TOOLS() As String
        Get
            Return ResourceManager.GetString("TOOLS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOP 10 CLIENTS.
    '''</summary>
    Friend Shared ReadOnly Property TOP10CLIENTS() As String
        Get
            Return ResourceManager.GetString("TOP10CLIENTS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TO SUPPLIER.
    '''</summary>
    Friend Shared ReadOnly Property TOSUPPLIER() As String
        Get
            Return ResourceManager.GetString("TOSUPPLIER", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TO SUPPLIER/EMPLOYEE.
    '''</summary>
    Friend Shared ReadOnly Property TOSUPPLIER_EMPLOYEE() As String
        Get
            Return ResourceManager.GetString("TOSUPPLIER/EMPLOYEE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL() As String
        Get
            Return ResourceManager.GetString("TOTAL", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL#.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL_() As String
        Get
            Return ResourceManager.GetString("TOTAL#", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL().
    '''</summary>
    Friend Shared ReadOnly Property TOTAL__() As String
        Get
            Return ResourceManager.GetString("TOTAL()", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL( ).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL___() As String
        Get
            Return ResourceManager.GetString("TOTAL( )", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL( )1.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL___1() As String
        Get
            Return ResourceManager.GetString("TOTAL( )1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL(#STONE).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL__STONE_() As String
        Get
            Return ResourceManager.GetString("TOTAL(#STONE)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL/BAL.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL_BAL() As String
        Get
            Return ResourceManager.GetString("TOTAL/BAL", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to @Total / Balance.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL_BALANCE() As String
        Get
            Return ResourceManager.GetString("TOTAL/BALANCE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL_G_() As String
        Get
            Return ResourceManager.GetString("TOTAL(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL(GRAMS).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL_GRAMS_() As String
        Get
            Return ResourceManager.GetString("TOTAL(GRAMS)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL#STONES.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL_STONES() As String
        Get
            Return ResourceManager.GetString("TOTAL#STONES", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL(USD).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL_USD_() As String
        Get
            Return ResourceManager.GetString("TOTAL(USD)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL1.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL1() As String
        Get
            Return ResourceManager.GetString("TOTAL1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL10K(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL10K_G_() As String
        Get
            Return ResourceManager.GetString("TOTAL10K(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL 10KG.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL10KG() As String
        Get
            Return ResourceManager.GetString("TOTAL10KG", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL14K(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL14K_G_() As String
        Get
            Return ResourceManager.GetString("TOTAL14K(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL 14KG.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL14KG() As String
        Get
            Return ResourceManager.GetString("TOTAL14KG", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL16K(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL16K_G_() As String
        Get
            Return ResourceManager.GetString("TOTAL16K(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL 16KG.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL16KG() As String
        Get
            Return ResourceManager.GetString("TOTAL16KG", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL17K(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL17K_G_() As String
        Get
            Return ResourceManager.GetString("TOTAL17K(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL17KG.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL17KG() As String
        Get
            Return ResourceManager.GetString("TOTAL17KG", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL18K(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL18K_G_() As String
        Get
            Return ResourceManager.GetString("TOTAL18K(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL 18K(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL18KG() As String
        Get
            Return ResourceManager.GetString("TOTAL18KG", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL 18KWEIGHT.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL18KWEIGHT() As String
        Get
            Return ResourceManager.GetString("TOTAL18KWEIGHT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL2.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL2() As String
        Get
            Return ResourceManager.GetString("TOTAL2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL21K(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL21K_G_() As String
        Get
            Return ResourceManager.GetString("TOTAL21K(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL21KG.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL21KG() As String
        Get
            Return ResourceManager.GetString("TOTAL21KG", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL22K(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL22K_G_() As String
        Get
            Return ResourceManager.GetString("TOTAL22K(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL22KG.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL22KG() As String
        Get
            Return ResourceManager.GetString("TOTAL22KG", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL24K(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL24K_G_() As String
        Get
            Return ResourceManager.GetString("TOTAL24K(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL24KG.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL24KG() As String
        Get
            Return ResourceManager.GetString("TOTAL24KG", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL3.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL3() As String
        Get
            Return ResourceManager.GetString("TOTAL3", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL4.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL4() As String
        Get
            Return ResourceManager.GetString("TOTAL4", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL5.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL5() As String
        Get
            Return ResourceManager.GetString("TOTAL5", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL6.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL6() As String
        Get
            Return ResourceManager.GetString("TOTAL6", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL8K(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL8K_G_() As String
        Get
            Return ResourceManager.GetString("TOTAL8K(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL8KG.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL8KG() As String
        Get
            Return ResourceManager.GetString("TOTAL8KG", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL995.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL995() As String
        Get
            Return ResourceManager.GetString("TOTAL995", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL9K(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTAL9K_G_() As String
        Get
            Return ResourceManager.GetString("TOTAL9K(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL9KG.
    '''</summary>
    Friend Shared ReadOnly Property TOTAL9KG() As String
        Get
            Return ResourceManager.GetString("TOTAL9KG", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL AFTER LOSS.
    '''</summary>
    Friend Shared ReadOnly Property TOTALAFTERLOSS() As String
        Get
            Return ResourceManager.GetString("TOTALAFTERLOSS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL AMOUNT.
    '''</summary>
    Friend Shared ReadOnly Property TOTALAMOUNT() As String
        Get
            Return ResourceManager.GetString("TOTALAMOUNT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALBALANCE.
    '''</summary>
    Friend Shared ReadOnly Property TOTALBALANCE() As String
        Get
            Return ResourceManager.GetString("TOTALBALANCE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL BALANCE(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTALBALANCE_G_() As String
        Get
            Return ResourceManager.GetString("TOTALBALANCE(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALBALANCE1.
    '''</summary>
    Friend Shared ReadOnly Property TOTALBALANCE1() As String
        Get
            Return ResourceManager.GetString("TOTALBALANCE1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL BANK.
    '''</summary>
    Friend Shared ReadOnly Property TOTALBANK() As String
        Get
            Return ResourceManager.GetString("TOTALBANK", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL BUYING PRICE.
    '''</summary>
    Friend Shared ReadOnly Property TOTALBUYINGPRICE() As String
        Get
            Return ResourceManager.GetString("TOTALBUYINGPRICE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL BUYING PRICE.
    '''</summary>
    Friend Shared ReadOnly Property TOTALBUYINGPRICE1() As String
        Get
            Return ResourceManager.GetString("TOTALBUYINGPRICE1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL CARAT.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCARAT() As String
        Get
            Return ResourceManager.GetString("TOTALCARAT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL CARATS.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCARATS() As String
        Get
            Return ResourceManager.GetString("TOTALCARATS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCASH.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCASH() As String
        Get
            Return ResourceManager.GetString("TOTALCASH", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCASH1.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCASH1() As String
        Get
            Return ResourceManager.GetString("TOTALCASH1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCASH2.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCASH2() As String
        Get
            Return ResourceManager.GetString("TOTALCASH2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCASH3.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCASH3() As String
        Get
            Return ResourceManager.GetString("TOTALCASH3", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL CHEQUES.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCHEQUES() As String
        Get
            Return ResourceManager.GetString("TOTALCHEQUES", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL CLIENTS.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCLIENTS() As String
        Get
            Return ResourceManager.GetString("TOTALCLIENTS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCOST.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCOST() As String
        Get
            Return ResourceManager.GetString("TOTALCOST", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCOST().
    '''</summary>
    Friend Shared ReadOnly Property TOTALCOST__() As String
        Get
            Return ResourceManager.GetString("TOTALCOST()", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCOST( ).
    '''</summary>
    Friend Shared ReadOnly Property TOTALCOST___() As String
        Get
            Return ResourceManager.GetString("TOTALCOST( )", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCOST( )1.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCOST___1() As String
        Get
            Return ResourceManager.GetString("TOTALCOST( )1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCOST(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTALCOST_G_() As String
        Get
            Return ResourceManager.GetString("TOTALCOST(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCOST1.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCOST1() As String
        Get
            Return ResourceManager.GetString("TOTALCOST1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL COST PRICE.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCOSTPRICE() As String
        Get
            Return ResourceManager.GetString("TOTALCOSTPRICE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL COUNT.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCOUNT() As String
        Get
            Return ResourceManager.GetString("TOTALCOUNT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCR.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCR() As String
        Get
            Return ResourceManager.GetString("TOTALCR", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCREDIT.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCREDIT() As String
        Get
            Return ResourceManager.GetString("TOTALCREDIT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL CREDIT(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTALCREDIT_G_() As String
        Get
            Return ResourceManager.GetString("TOTALCREDIT(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCREDIT1.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCREDIT1() As String
        Get
            Return ResourceManager.GetString("TOTALCREDIT1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCREDIT2.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCREDIT2() As String
        Get
            Return ResourceManager.GetString("TOTALCREDIT2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCREDIT3.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCREDIT3() As String
        Get
            Return ResourceManager.GetString("TOTALCREDIT3", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALCREDIT4.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCREDIT4() As String
        Get
            Return ResourceManager.GetString("TOTALCREDIT4", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL CSCT.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCSCT() As String
        Get
            Return ResourceManager.GetString("TOTALCSCT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL CT USED.
    '''</summary>
    Friend Shared ReadOnly Property TOTALCTUSED() As String
        Get
            Return ResourceManager.GetString("TOTALCTUSED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALDEBIT.
    '''</summary>
    Friend Shared ReadOnly Property TOTALDEBIT() As String
        Get
            Return ResourceManager.GetString("TOTALDEBIT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL DEBIT(G).
    '''</summary>
    Friend Shared ReadOnly Property TOTALDEBIT_G_() As String
        Get
            Return ResourceManager.GetString("TOTALDEBIT(G)", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALDEBIT1.
    '''</summary>
    Friend Shared ReadOnly Property TOTALDEBIT1() As String
        Get
            Return ResourceManager.GetString("TOTALDEBIT1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL DEDUCTIONS.
    '''</summary>
    Friend Shared ReadOnly Property TOTALDEDUCTIONS() As String
        Get
            Return ResourceManager.GetString("TOTALDEDUCTIONS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL DIFF.
    '''</summary>
    Friend Shared ReadOnly Property TOTALDIFF() As String
        Get
            Return ResourceManager.GetString("TOTALDIFF", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALDR.
    '''</summary>
    Friend Shared ReadOnly Property TOTALDR() As String
        Get
            Return ResourceManager.GetString("TOTALDR", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL EARNINGS.
    '''</summary>
    Friend Shared ReadOnly Property TOTALEARNINGS() As String
        Get
            Return ResourceManager.GetString("TOTALEARNINGS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL ESTIMATE SELLING.
    '''</summary>
    Friend Shared ReadOnly Property TOTALESTIMATESELLING() As String
        Get
            Return ResourceManager.GetString("TOTALESTIMATESELLING", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL EXPENSES.
    '''</summary>
    Friend Shared ReadOnly Property TOTALEXPENSES() As String
        Get
            Return ResourceManager.GetString("TOTALEXPENSES", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL EXPENSES.
    '''</summary>
    Friend Shared ReadOnly Property TOTALEXPENSES1() As String
        Get
            Return ResourceManager.GetString("TOTALEXPENSES1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL EXPENSES.
    '''</summary>
    Friend Shared ReadOnly Property TOTALEXPENSES2() As String
        Get
            Return ResourceManager.GetString("TOTALEXPENSES2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL EXPENSES.
    '''</summary>
    Friend Shared ReadOnly Property TOTALEXPENSES3() As String
        Get
            Return ResourceManager.GetString("TOTALEXPENSES3", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTALGENERATED.
    '''</summary>
    Friend Shared ReadOnly Property TOTALGENERATED() As String
        Get
            Return ResourceManager.GetString("TOTALGENERATED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL GOLD.
    '''</summary>
    Friend Shared ReadOnly Property TOTALGOLD() As String
        Get
            Return ResourceManager.GetString("TOTALGOLD", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TOTAL GOLD(18K).
    '''</summary>
    Friend Shared ReadOnly Property TOTALGOLD_18K_() As String
        Get
            Return ResourceManager.GetString("TOTALGOLD(18K)", resourceCulture)
        End Get
    End Property
    
End Class
