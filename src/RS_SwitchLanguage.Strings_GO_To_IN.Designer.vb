
'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Friend Class RS_SwitchLanguage
    
    Friend Shared ReadOnly Property GOLDINVENTORY_PREDEFINEDPRICES_MAINTENANCE() As String
        Get
            Return ResourceManager.GetString("GOLDINVENTORY-PREDEFINEDPRICES-MAINTENANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDINVENTORYIMPORT() As String
        Get
            Return ResourceManager.GetString("GOLDINVENTORYIMPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDINVENTORYVALUE() As String
        Get
            Return ResourceManager.GetString("GOLDINVENTORYVALUE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDITEM() As String
        Get
            Return ResourceManager.GetString("GOLDITEM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDITEMS() As String
        Get
            Return ResourceManager.GetString("GOLDITEMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDITEMS_SALESORDER_SELLBYGRAM() As String
        Get
            Return ResourceManager.GetString("GOLDITEMS-SALESORDER-SELLBYGRAM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDITEMS_SALESORDER_SELLLABOR_GRAM() As String
        Get
            Return ResourceManager.GetString("GOLDITEMS-SALESORDER-SELLLABOR/GRAM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDKARAT() As String
        Get
            Return ResourceManager.GetString("GOLDKARAT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDKARATISMANDATORY() As String
        Get
            Return ResourceManager.GetString("GOLDKARATISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDMOUNTINGBARCODE() As String
        Get
            Return ResourceManager.GetString("GOLDMOUNTINGBARCODE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDOUNCE() As String
        Get
            Return ResourceManager.GetString("GOLDOUNCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDOUNCEBUYINGDOWNLIFT() As String
        Get
            Return ResourceManager.GetString("GOLDOUNCEBUYINGDOWNLIFT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDOUNCEDEFINITIONISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("GOLDOUNCEDEFINITIONISMANDATORY!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDOUNCEINSECONDARYCURRENCY() As String
        Get
            Return ResourceManager.GetString("GOLDOUNCEINSECONDARYCURRENCY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDOUNCEINSECONDARYCURRENCY1() As String
        Get
            Return ResourceManager.GetString("GOLDOUNCEINSECONDARYCURRENCY1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDOUNCEISMANDATOR_() As String
        Get
            Return ResourceManager.GetString("GOLDOUNCEISMANDATOR!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDOUNCEPRICE() As String
        Get
            Return ResourceManager.GetString("GOLDOUNCEPRICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDOUNCERATESISMANDATORY() As String
        Get
            Return ResourceManager.GetString("GOLDOUNCERATESISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDOUNCESELLINGUPLIFT() As String
        Get
            Return ResourceManager.GetString("GOLDOUNCESELLINGUPLIFT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDOZWEIGHT_G_() As String
        Get
            Return ResourceManager.GetString("GOLDOZWEIGHT(G)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("GOLDPRICEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPRICEPERGRAM() As String
        Get
            Return ResourceManager.GetString("GOLDPRICEPERGRAM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPRICES() As String
        Get
            Return ResourceManager.GetString("GOLDPRICES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPRODUCTIONDISPATCH() As String
        Get
            Return ResourceManager.GetString("GOLDPRODUCTIONDISPATCH", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASE() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASE_STOCKBARCODES() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASE-STOCKBARCODES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASEAUTOMATICTRANSFERTOSTOCK() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASEAUTOMATICTRANSFERTOSTOCK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASECOSTPURITYUPDATEDSUCCESSFULLY_() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASECOSTPURITYUPDATEDSUCCESSFULLY!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASEFROMCLIENTSREPORT() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASEFROMCLIENTSREPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASELABORADDITIONAL() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASELABORADDITIONAL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASELABORMULTIPLIER() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASELABORMULTIPLIER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASEPRINTRECEIPTAUTO() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASEPRINTRECEIPTAUTO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASEPURITYCOSTCONTROL() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASEPURITYCOSTCONTROL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASEREPORT() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASEREPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASES() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDPURCHASESALES() As String
        Get
            Return ResourceManager.GetString("GOLDPURCHASESALES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDRATES() As String
        Get
            Return ResourceManager.GetString("GOLDRATES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDSALESWEIGHTVALIDATIONWITHBALANCE() As String
        Get
            Return ResourceManager.GetString("GOLDSALESWEIGHTVALIDATIONWITHBALANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDSELLING() As String
        Get
            Return ResourceManager.GetString("GOLDSELLING", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDSELLINGRATESAREMANDATORY() As String
        Get
            Return ResourceManager.GetString("GOLDSELLINGRATESAREMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SYRILIX() As String
        Get
            Return ResourceManager.GetString("SYRILIX", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SYRILIX1() As String
        Get
            Return ResourceManager.GetString("SYRILIX1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDSOLDBYPIECE() As String
        Get
            Return ResourceManager.GetString("GOLDSOLDBYPIECE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDSTOCK() As String
        Get
            Return ResourceManager.GetString("GOLDSTOCK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDSTOCKUPDATE() As String
        Get
            Return ResourceManager.GetString("GOLDSTOCKUPDATE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDWEIGHTBULK() As String
        Get
            Return ResourceManager.GetString("GOLDWEIGHTBULK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDWEIGHTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("GOLDWEIGHTISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDWEIGHTPERPC() As String
        Get
            Return ResourceManager.GetString("GOLDWEIGHTPERPC", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOLDWEIGHTPIECE() As String
        Get
            Return ResourceManager.GetString("GOLDWEIGHTPIECE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GONE() As String
        Get
            Return ResourceManager.GetString("GONE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOOGLE_DRIVE() As String
        Get
            Return ResourceManager.GetString("GOOGLE_DRIVE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOOGLECHARTAPI() As String
        Get
            Return ResourceManager.GetString("GOOGLECHARTAPI", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOTOOTHERDETAILS() As String
        Get
            Return ResourceManager.GetString("GOTOOTHERDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GOTORV() As String
        Get
            Return ResourceManager.GetString("GOTORV", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GRAMS() As String
        Get
            Return ResourceManager.GetString("GRAMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GRAMSAFTERLOSS() As String
        Get
            Return ResourceManager.GetString("GRAMSAFTERLOSS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GRAMSAFTERLOSS1() As String
        Get
            Return ResourceManager.GetString("GRAMSAFTERLOSS1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GRANDTOTAL() As String
        Get
            Return ResourceManager.GetString("GRANDTOTAL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROSSSALES() As String
        Get
            Return ResourceManager.GetString("GROSSSALES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUP() As String
        Get
            Return ResourceManager.GetString("GROUP", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("GROUPALREADYEXISTS!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPBY() As String
        Get
            Return ResourceManager.GetString("GROUPBY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPBYITEM() As String
        Get
            Return ResourceManager.GetString("GROUPBYITEM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("GROUPCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPISMANDATORY() As String
        Get
            Return ResourceManager.GetString("GROUPISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPNAME() As String
        Get
            Return ResourceManager.GetString("GROUPNAME", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPSALESBYDESCRIPTIONIS() As String
        Get
            Return ResourceManager.GetString("GROUPSALESBYDESCRIPTIONIS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPSTONESBYSTONENAME() As String
        Get
            Return ResourceManager.GetString("GROUPSTONESBYSTONENAME", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPSTONESBYSTONENAMEISSETTO() As String
        Get
            Return ResourceManager.GetString("GROUPSTONESBYSTONENAMEISSETTO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPSTONESBYTYPE_CERTIFICATE_CLARITY_CUT() As String
        Get
            Return ResourceManager.GetString("GROUPSTONESBYTYPE/CERTIFICATE/CLARITY/CUT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPSTONESBYTYPE_CUT() As String
        Get
            Return ResourceManager.GetString("GROUPSTONESBYTYPE/CUT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GROUPSTONESLABELBYTYPEONCERTIFICATEANDINVOICEISSETTO() As String
        Get
            Return ResourceManager.GetString("GROUPSTONESLABELBYTYPEONCERTIFICATEANDINVOICEISSETTO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property HANDSHAKE() As String
        Get
            Return ResourceManager.GetString("HANDSHAKE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property HELP() As String
        Get
            Return ResourceManager.GetString("HELP", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property HF() As String
        Get
            Return ResourceManager.GetString("HF", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property HIDECARATONLABEL() As String
        Get
            Return ResourceManager.GetString("HIDECARATONLABEL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property HIDEDIAMONDPOWEIGHTB() As String
        Get
            Return ResourceManager.GetString("HIDEDIAMONDPOWEIGHTB", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property HIDEPRICEONLABEL() As String
        Get
            Return ResourceManager.GetString("HIDEPRICEONLABEL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property HIDETRANSACTION() As String
        Get
            Return ResourceManager.GetString("HIDETRANSACTION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property HIDEWEIGHTGOLDONLABEL() As String
        Get
            Return ResourceManager.GetString("HIDEWEIGHTGOLDONLABEL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property HOURS() As String
        Get
            Return ResourceManager.GetString("HOURS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property HOURS_MONTH() As String
        Get
            Return ResourceManager.GetString("HOURS/MONTH", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property HOURS_MONTHS() As String
        Get
            Return ResourceManager.GetString("HOURS/MONTHS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ID() As String
        Get
            Return ResourceManager.GetString("ID", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMAGE() As String
        Get
            Return ResourceManager.GetString("IMAGE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMAGEFILENAME() As String
        Get
            Return ResourceManager.GetString("IMAGEFILENAME", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMAGEIMPORT() As String
        Get
            Return ResourceManager.GetString("IMAGEIMPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMAGEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("IMAGEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMAGES_LOCATION() As String
        Get
            Return ResourceManager.GetString("IMAGES_LOCATION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMAGESSAVED_() As String
        Get
            Return ResourceManager.GetString("IMAGESSAVED!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMAGEUPDATEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("IMAGEUPDATEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORT() As String
        Get
            Return ResourceManager.GetString("IMPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORT_WAREHOUSE_STOCK_FROM_CLOUD() As String
        Get
            Return ResourceManager.GetString("IMPORT_WAREHOUSE_STOCK_FROM_CLOUD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTALLSALES() As String
        Get
            Return ResourceManager.GetString("IMPORTALLSALES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTCACHETTE_() As String
        Get
            Return ResourceManager.GetString("IMPORTCACHETTE#", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTCOMPLETED_() As String
        Get
            Return ResourceManager.GetString("IMPORTCOMPLETED!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTDATAMIGRATION() As String
        Get
            Return ResourceManager.GetString("IMPORTDATAMIGRATION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTDETAILSBYBARCODE() As String
        Get
            Return ResourceManager.GetString("IMPORTDETAILSBYBARCODE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTDETAILSBYREF_() As String
        Get
            Return ResourceManager.GetString("IMPORTDETAILSBYREF#", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTDONESUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("IMPORTDONESUCCESSFULLY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTFROMCSV() As String
        Get
            Return ResourceManager.GetString("IMPORTFROMCSV", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTFROMINVENTORY() As String
        Get
            Return ResourceManager.GetString("IMPORTFROMINVENTORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTFROMLIST() As String
        Get
            Return ResourceManager.GetString("IMPORTFROMLIST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTFROMNOTEPAD() As String
        Get
            Return ResourceManager.GetString("IMPORTFROMNOTEPAD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTFROMSTOCK() As String
        Get
            Return ResourceManager.GetString("IMPORTFROMSTOCK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTIMAGESFROMCSV() As String
        Get
            Return ResourceManager.GetString("IMPORTIMAGESFROMCSV", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTIMAGESFROMCSVDYNAMICDIRECTORY() As String
        Get
            Return ResourceManager.GetString("IMPORTIMAGESFROMCSVDYNAMICDIRECTORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTOTHERDETAILS() As String
        Get
            Return ResourceManager.GetString("IMPORTOTHERDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTRAWMATERIALBYREF_() As String
        Get
            Return ResourceManager.GetString("IMPORTRAWMATERIALBYREF#", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTREF_() As String
        Get
            Return ResourceManager.GetString("IMPORTREF#", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTSELECTEDSALEJOB() As String
        Get
            Return ResourceManager.GetString("IMPORTSELECTEDSALEJOB", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTSTOCK() As String
        Get
            Return ResourceManager.GetString("IMPORTSTOCK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTSTOCKFROMCSV() As String
        Get
            Return ResourceManager.GetString("IMPORTSTOCKFROMCSV", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTSTOCKFROMCSVGEMS__STONES() As String
        Get
            Return ResourceManager.GetString("IMPORTSTOCKFROMCSVGEMS&&STONES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTSTOCKFROMCSVSTONEDETAILS() As String
        Get
            Return ResourceManager.GetString("IMPORTSTOCKFROMCSVSTONEDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTSTONEDETAILS() As String
        Get
            Return ResourceManager.GetString("IMPORTSTONEDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTSUCCESSFULLYDONE() As String
        Get
            Return ResourceManager.GetString("IMPORTSUCCESSFULLYDONE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTWAREHOUSESTOCKFROMCLOUD() As String
        Get
            Return ResourceManager.GetString("IMPORTWAREHOUSESTOCKFROMCLOUD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTWASDONESUCCESSFULLY_NOWTOTALDIAMONDWEIGHTWILLBEUPDATED() As String
        Get
            Return ResourceManager.GetString("IMPORTWASDONESUCCESSFULLY,NOWTOTALDIAMONDWEIGHTWILLBEUPDATED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property IMPORTWEIGHT() As String
        Get
            Return ResourceManager.GetString("IMPORTWEIGHT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INCLUDEFILTEREDSUPPLIERSBELOW() As String
        Get
            Return ResourceManager.GetString("INCLUDEFILTEREDSUPPLIERSBELOW", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INCLUDEFILTEREDSUPPLIERSBELOW1() As String
        Get
            Return ResourceManager.GetString("INCLUDEFILTEREDSUPPLIERSBELOW1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INCLUDEFILTEREDSUPPLIERSBELOW2() As String
        Get
            Return ResourceManager.GetString("INCLUDEFILTEREDSUPPLIERSBELOW2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INCLUDEONLYFILTEREDEXPENSETYPESBELOW() As String
        Get
            Return ResourceManager.GetString("INCLUDEONLYFILTEREDEXPENSETYPESBELOW", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INCORRECTKEYPROVIDED() As String
        Get
            Return ResourceManager.GetString("INCORRECTKEYPROVIDED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INCORRECTPASSWORD_() As String
        Get
            Return ResourceManager.GetString("INCORRECTPASSWORD!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INCREASE() As String
        Get
            Return ResourceManager.GetString("INCREASE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INFROMATIVESALESSMSTEMPLATE() As String
        Get
            Return ResourceManager.GetString("INFROMATIVESALESSMSTEMPLATE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INPUTISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("INPUTISMANDATORY!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INSTAGRAM() As String
        Get
            Return ResourceManager.GetString("INSTAGRAM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INSTAGRAMADDRESSISNOTSAVEDFOR() As String
        Get
            Return ResourceManager.GetString("INSTAGRAMADDRESSISNOTSAVEDFOR", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INSTALMENTORDER() As String
        Get
            Return ResourceManager.GetString("INSTALMENTORDER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INSTALMENTORDERDETAILS() As String
        Get
            Return ResourceManager.GetString("INSTALMENTORDERDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INSTANCE() As String
        Get
            Return ResourceManager.GetString("INSTANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INTEGRATIONTYPE() As String
        Get
            Return ResourceManager.GetString("INTEGRATIONTYPE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INTOSTOCK() As String
        Get
            Return ResourceManager.GetString("INTOSTOCK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INV_RET_() As String
        Get
            Return ResourceManager.GetString("INV/RET#", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDACCESSCODE() As String
        Get
            Return ResourceManager.GetString("INVALIDACCESSCODE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDADMINCODE() As String
        Get
            Return ResourceManager.GetString("INVALIDADMINCODE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDBARCODE() As String
        Get
            Return ResourceManager.GetString("INVALIDBARCODE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDCODE() As String
        Get
            Return ResourceManager.GetString("INVALIDCODE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDDATAPROVIDED() As String
        Get
            Return ResourceManager.GetString("INVALIDDATAPROVIDED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDINPUT_() As String
        Get
            Return ResourceManager.GetString("INVALIDINPUT!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDINPUTS() As String
        Get
            Return ResourceManager.GetString("INVALIDINPUTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDMOBILENUMBERENTERED() As String
        Get
            Return ResourceManager.GetString("INVALIDMOBILENUMBERENTERED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDREFERENCENUMBER() As String
        Get
            Return ResourceManager.GetString("INVALIDREFERENCENUMBER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDSCAN() As String
        Get
            Return ResourceManager.GetString("INVALIDSCAN", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDSEARCH_TRYAGAIN() As String
        Get
            Return ResourceManager.GetString("INVALIDSEARCH,TRYAGAIN", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDSLA_() As String
        Get
            Return ResourceManager.GetString("INVALIDSLA!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDSLATYPE_() As String
        Get
            Return ResourceManager.GetString("INVALIDSLATYPE!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDSTOCKITEM() As String
        Get
            Return ResourceManager.GetString("INVALIDSTOCKITEM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDUSERNAMEORPASSWORD() As String
        Get
            Return ResourceManager.GetString("INVALIDUSERNAMEORPASSWORD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDVALUEGIVEN_() As String
        Get
            Return ResourceManager.GetString("INVALIDVALUEGIVEN!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVALIDWEIGHTINPUT_INVALIDBARCODEPROVIDED_() As String
        Get
            Return ResourceManager.GetString("INVALIDWEIGHTINPUT/INVALIDBARCODEPROVIDED.", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORY() As String
        Get
            Return ResourceManager.GetString("INVENTORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORY_ADD_DEDUCT_MAINTENANCE() As String
        Get
            Return ResourceManager.GetString("INVENTORY_ADD_DEDUCT_MAINTENANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORY_AUDIT_LOG() As String
        Get
            Return ResourceManager.GetString("INVENTORY_AUDIT_LOG", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORY_PO_SECONDARY_CURRENCY() As String
        Get
            Return ResourceManager.GetString("INVENTORY_PO_SECONDARY_CURRENCY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORY_VALIDATION() As String
        Get
            Return ResourceManager.GetString("INVENTORY_VALIDATION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORY_WAREHOUSES() As String
        Get
            Return ResourceManager.GetString("INVENTORY_WAREHOUSES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYADD_KEEPFIELDSFILLED() As String
        Get
            Return ResourceManager.GetString("INVENTORYADD-KEEPFIELDSFILLED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYADDKEEPSTOCK_TYPE() As String
        Get
            Return ResourceManager.GetString("INVENTORYADDKEEPSTOCK_TYPE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYATTRIBUTES() As String
        Get
            Return ResourceManager.GetString("INVENTORYATTRIBUTES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYAUDITLOG() As String
        Get
            Return ResourceManager.GetString("INVENTORYAUDITLOG", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYBARCODE() As String
        Get
            Return ResourceManager.GetString("INVENTORYBARCODE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYBARCODEREPRINT() As String
        Get
            Return ResourceManager.GetString("INVENTORYBARCODEREPRINT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYCATALOG() As String
        Get
            Return ResourceManager.GetString("INVENTORYCATALOG", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYCATEGORY() As String
        Get
            Return ResourceManager.GetString("INVENTORYCATEGORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYDETAILS() As String
        Get
            Return ResourceManager.GetString("INVENTORYDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYDETAILS1() As String
        Get
            Return ResourceManager.GetString("INVENTORYDETAILS1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYEXPORTDONE_() As String
        Get
            Return ResourceManager.GetString("INVENTORYEXPORTDONE!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYIMPORTBYBULK() As String
        Get
            Return ResourceManager.GetString("INVENTORYIMPORTBYBULK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYITEMDELETEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("INVENTORYITEMDELETEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYITEMDETAILS() As String
        Get
            Return ResourceManager.GetString("INVENTORYITEMDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYITEMUPDATEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("INVENTORYITEMUPDATEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYMAINTENANCE() As String
        Get
            Return ResourceManager.GetString("INVENTORYMAINTENANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYMAINTENANCEDIAMONDS() As String
        Get
            Return ResourceManager.GetString("INVENTORYMAINTENANCEDIAMONDS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYMAINTENANCEGOLD() As String
        Get
            Return ResourceManager.GetString("INVENTORYMAINTENANCEGOLD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("INVENTORYMANAGEMENT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYNEW() As String
        Get
            Return ResourceManager.GetString("INVENTORYNEW", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYQTYCHECKIS_STOCKQTY() As String
        Get
            Return ResourceManager.GetString("INVENTORYQTYCHECKIS>STOCKQTY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYRECEPTION() As String
        Get
            Return ResourceManager.GetString("INVENTORYRECEPTION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYREFERENCEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("INVENTORYREFERENCEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYREPORT() As String
        Get
            Return ResourceManager.GetString("INVENTORYREPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYREPORTFORSALESTEAM() As String
        Get
            Return ResourceManager.GetString("INVENTORYREPORTFORSALESTEAM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYREPRINT() As String
        Get
            Return ResourceManager.GetString("INVENTORYREPRINT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYSANITYCHECKING() As String
        Get
            Return ResourceManager.GetString("INVENTORYSANITYCHECKING", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYTRANSFER() As String
        Get
            Return ResourceManager.GetString("INVENTORYTRANSFER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property INVENTORYTRANSFERRECEPTION() As String
        Get
            Return ResourceManager.GetString("INVENTORYTRANSFERRECEPTION", resourceCulture)
        End Get
    End Property
End Class
