Partial Friend Class RS_SwitchLanguage
    
    Friend Shared ReadOnly Property LOAD() As String
        Get
            Return ResourceManager.GetString("LOAD", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOAD_GRID_AFTER_INVENTORY_MAINTENANCE() As String
        Get
            Return ResourceManager.GetString("LOAD_GRID_AFTER_INVENTORY_MAINTENANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADALL() As String
        Get
            Return ResourceManager.GetString("LOADALL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADALLTRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("LOADALLTRANSACTIONS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADBILLS() As String
        Get
            Return ResourceManager.GetString("LOADBILLS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCATALOG() As String
        Get
            Return ResourceManager.GetString("LOADCATALOG", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCATEGORYITEMS() As String
        Get
            Return ResourceManager.GetString("LOADCATEGORYITEMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCATEGORYPERPRICERANGE() As String
        Get
            Return ResourceManager.GetString("LOADCATEGORYPERPRICERANGE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCATEGORYPERPRICERANGE1() As String
        Get
            Return ResourceManager.GetString("LOADCATEGORYPERPRICERANGE1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCATEGORYPERPRICERANGE2() As String
        Get
            Return ResourceManager.GetString("LOADCATEGORYPERPRICERANGE2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCHARTBYMONTH() As String
        Get
            Return ResourceManager.GetString("LOADCHARTBYMONTH", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCHARTBYWEEK() As String
        Get
            Return ResourceManager.GetString("LOADCHARTBYWEEK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCHARTBYYEAR() As String
        Get
            Return ResourceManager.GetString("LOADCHARTBYYEAR", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCLIENTS() As String
        Get
            Return ResourceManager.GetString("LOADCLIENTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCLIENTSREPORT() As String
        Get
            Return ResourceManager.GetString("LOADCLIENTSREPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCOUNTPERCATEGORY() As String
        Get
            Return ResourceManager.GetString("LOADCOUNTPERCATEGORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCOUNTPERCATEGORYPREFIX() As String
        Get
            Return ResourceManager.GetString("LOADCOUNTPERCATEGORYPREFIX", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADCOUNTPERCATEGORYSUMMARY() As String
        Get
            Return ResourceManager.GetString("LOADCOUNTPERCATEGORYSUMMARY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADDELETEDITEMS() As String
        Get
            Return ResourceManager.GetString("LOADDELETEDITEMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADDELETEDWAREHOUSES() As String
        Get
            Return ResourceManager.GetString("LOADDELETEDWAREHOUSES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADDETAILEDITEMS() As String
        Get
            Return ResourceManager.GetString("LOADDETAILEDITEMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADDETAILEDREPORT() As String
        Get
            Return ResourceManager.GetString("LOADDETAILEDREPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADDETAILS() As String
        Get
            Return ResourceManager.GetString("LOADDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADDIAMONDONLY() As String
        Get
            Return ResourceManager.GetString("LOADDIAMONDONLY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADDUPLICATEBARCODES() As String
        Get
            Return ResourceManager.GetString("LOADDUPLICATEBARCODES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADFILTEREDBARCODESBELOW() As String
        Get
            Return ResourceManager.GetString("LOADFILTEREDBARCODESBELOW", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADFILTEREDCATEGORIESBELOW() As String
        Get
            Return ResourceManager.GetString("LOADFILTEREDCATEGORIESBELOW", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADFROMDAILYTRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("LOADFROMDAILYTRANSACTIONS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGEMSCONSIGNMENTS() As String
        Get
            Return ResourceManager.GetString("LOADGEMSCONSIGNMENTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGEMSSALES() As String
        Get
            Return ResourceManager.GetString("LOADGEMSSALES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGEMSSUMMARYFROMSALES() As String
        Get
            Return ResourceManager.GetString("LOADGEMSSUMMARYFROMSALES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGOLDSALES() As String
        Get
            Return ResourceManager.GetString("LOADGOLDSALES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGRIDAFTERINVENTORYMAINTENANCE() As String
        Get
            Return ResourceManager.GetString("LOADGRIDAFTERINVENTORYMAINTENANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGROUP() As String
        Get
            Return ResourceManager.GetString("LOADGROUP", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGROUPEDACTIONS() As String
        Get
            Return ResourceManager.GetString("LOADGROUPEDACTIONS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGROUPEDCATEGORY() As String
        Get
            Return ResourceManager.GetString("LOADGROUPEDCATEGORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGROUPEDCOLLEECTION() As String
        Get
            Return ResourceManager.GetString("LOADGROUPEDCOLLEECTION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGROUPEDITEMS() As String
        Get
            Return ResourceManager.GetString("LOADGROUPEDITEMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGROUPEDSTOCKTYPE() As String
        Get
            Return ResourceManager.GetString("LOADGROUPEDSTOCKTYPE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGROUPING() As String
        Get
            Return ResourceManager.GetString("LOADGROUPING", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGROUPPERPRICERANGE() As String
        Get
            Return ResourceManager.GetString("LOADGROUPPERPRICERANGE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGROUPPERPRICERANGE1() As String
        Get
            Return ResourceManager.GetString("LOADGROUPPERPRICERANGE1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGROUPPERPRICERANGE2() As String
        Get
            Return ResourceManager.GetString("LOADGROUPPERPRICERANGE2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADGROUPS() As String
        Get
            Return ResourceManager.GetString("LOADGROUPS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADING___() As String
        Get
            Return ResourceManager.GetString("LOADING...", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADINVENTORYITEMSSTONESTOTALS() As String
        Get
            Return ResourceManager.GetString("LOADINVENTORYITEMSSTONESTOTALS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADINVOICESELIGIBLEFORDISCOUNT() As String
        Get
            Return ResourceManager.GetString("LOADINVOICESELIGIBLEFORDISCOUNT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADITEMS() As String
        Get
            Return ResourceManager.GetString("LOADITEMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADJEWELRYSALESREMAININGSTOCK() As String
        Get
            Return ResourceManager.GetString("LOADJEWELRYSALESREMAININGSTOCK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADLAST20ITEMSONLY() As String
        Get
            Return ResourceManager.GetString("LOADLAST20ITEMSONLY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADLOSSFROMSALES() As String
        Get
            Return ResourceManager.GetString("LOADLOSSFROMSALES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADORDERS() As String
        Get
            Return ResourceManager.GetString("LOADORDERS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADORDERSDETAILS() As String
        Get
            Return ResourceManager.GetString("LOADORDERSDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADOTHERDETAILS() As String
        Get
            Return ResourceManager.GetString("LOADOTHERDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADOTHERSTOCK() As String
        Get
            Return ResourceManager.GetString("LOADOTHERSTOCK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADPENDINGCONSIGNMENTS() As String
        Get
            Return ResourceManager.GetString("LOADPENDINGCONSIGNMENTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADPENDINGSMS() As String
        Get
            Return ResourceManager.GetString("LOADPENDINGSMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADPERCLIENT() As String
        Get
            Return ResourceManager.GetString("LOADPERCLIENT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADPRODUCEDITEMS() As String
        Get
            Return ResourceManager.GetString("LOADPRODUCEDITEMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADPRODUCTIONITEMSSTONESTOTALS() As String
        Get
            Return ResourceManager.GetString("LOADPRODUCTIONITEMSSTONESTOTALS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADREMAINING() As String
        Get
            Return ResourceManager.GetString("LOADREMAINING", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADREPORT() As String
        Get
            Return ResourceManager.GetString("LOADREPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADREPORTBASEDONRAPNET() As String
        Get
            Return ResourceManager.GetString("LOADREPORTBASEDONRAPNET", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADREPORTBYTYPE() As String
        Get
            Return ResourceManager.GetString("LOADREPORTBYTYPE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADREPORTBYTYPE1() As String
        Get
            Return ResourceManager.GetString("LOADREPORTBYTYPE1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADREPORTBYTYPE2() As String
        Get
            Return ResourceManager.GetString("LOADREPORTBYTYPE2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADRETURNS() As String
        Get
            Return ResourceManager.GetString("LOADRETURNS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALES() As String
        Get
            Return ResourceManager.GetString("LOADSALES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALES__RETURNS() As String
        Get
            Return ResourceManager.GetString("LOADSALES&&RETURNS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALES_AGINGITEM() As String
        Get
            Return ResourceManager.GetString("LOADSALES/AGINGITEM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESDETAILS() As String
        Get
            Return ResourceManager.GetString("LOADSALESDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESDETAILS2() As String
        Get
            Return ResourceManager.GetString("LOADSALESDETAILS2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESPERCATEGORY() As String
        Get
            Return ResourceManager.GetString("LOADSALESPERCATEGORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESPERCLIENT() As String
        Get
            Return ResourceManager.GetString("LOADSALESPERCLIENT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESPERCLIENT__SUPPLIER() As String
        Get
            Return ResourceManager.GetString("LOADSALESPERCLIENT&&SUPPLIER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESPERCOUNTRY() As String
        Get
            Return ResourceManager.GetString("LOADSALESPERCOUNTRY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESPEREMPLOYEE() As String
        Get
            Return ResourceManager.GetString("LOADSALESPEREMPLOYEE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESPERRANGE() As String
        Get
            Return ResourceManager.GetString("LOADSALESPERRANGE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESPERRANGE1() As String
        Get
            Return ResourceManager.GetString("LOADSALESPERRANGE1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESPERRANGE2() As String
        Get
            Return ResourceManager.GetString("LOADSALESPERRANGE2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESPERSOURCE() As String
        Get
            Return ResourceManager.GetString("LOADSALESPERSOURCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESPERSUPPLIER() As String
        Get
            Return ResourceManager.GetString("LOADSALESPERSUPPLIER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSALESSUMMARY() As String
        Get
            Return ResourceManager.GetString("LOADSALESSUMMARY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSTARTTIME() As String
        Get
            Return ResourceManager.GetString("LOADSTARTTIME", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSTOCKSUMMARY() As String
        Get
            Return ResourceManager.GetString("LOADSTOCKSUMMARY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSTONEDETAILS() As String
        Get
            Return ResourceManager.GetString("LOADSTONEDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSUMMARY() As String
        Get
            Return ResourceManager.GetString("LOADSUMMARY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSUMQTY() As String
        Get
            Return ResourceManager.GetString("LOADSUMQTY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADSUPPLIERSREPORT() As String
        Get
            Return ResourceManager.GetString("LOADSUPPLIERSREPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADTOEXPORT() As String
        Get
            Return ResourceManager.GetString("LOADTOEXPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADVALIDATIONRESULTS() As String
        Get
            Return ResourceManager.GetString("LOADVALIDATIONRESULTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOADWAREHOUSES() As String
        Get
            Return ResourceManager.GetString("LOADWAREHOUSES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOCATION() As String
        Get
            Return ResourceManager.GetString("LOCATION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOCATIONALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("LOCATIONALREADYEXISTS!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOCATIONCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("LOCATIONCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOCATIONFILTER() As String
        Get
            Return ResourceManager.GetString("LOCATIONFILTER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOGO() As String
        Get
            Return ResourceManager.GetString("LOGO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOGOUT() As String
        Get
            Return ResourceManager.GetString("LOGOUT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOOKUPITEM() As String
        Get
            Return ResourceManager.GetString("LOOKUPITEM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOOKUPSUPPLIERSSHOWBALANCES() As String
        Get
            Return ResourceManager.GetString("LOOKUPSUPPLIERSSHOWBALANCES", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOOKUPSUPPLIERSSHOWBALANCESCONTROLIS() As String
        Get
            Return ResourceManager.GetString("LOOKUPSUPPLIERSSHOWBALANCESCONTROLIS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOOSE() As String
        Get
            Return ResourceManager.GetString("LOOSE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSS() As String
        Get
            Return ResourceManager.GetString("LOSS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSS_() As String
        Get
            Return ResourceManager.GetString("LOSS%", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSS__A_() As String
        Get
            Return ResourceManager.GetString("LOSS%(A)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSS__B_() As String
        Get
            Return ResourceManager.GetString("LOSS%(B)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSS__SELL_() As String
        Get
            Return ResourceManager.GetString("LOSS%(SELL)", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSS_1() As String
        Get
            Return ResourceManager.GetString("LOSS%1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSS_A() As String
        Get
            Return ResourceManager.GetString("LOSS%A", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSS_B() As String
        Get
            Return ResourceManager.GetString("LOSS%B", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSS_TYPEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("LOSS_TYPEALREADYEXISTS!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSS_TYPECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("LOSS_TYPECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSS2() As String
        Get
            Return ResourceManager.GetString("LOSS2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSSDETAILSFORALL() As String
        Get
            Return ResourceManager.GetString("LOSSDETAILSFORALL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSSFILTER() As String
        Get
            Return ResourceManager.GetString("LOSSFILTER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSSTYPE() As String
        Get
            Return ResourceManager.GetString("LOSSTYPE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSSTYPEAMOUNTS() As String
        Get
            Return ResourceManager.GetString("LOSSTYPEAMOUNTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOSSVALUE() As String
        Get
            Return ResourceManager.GetString("LOSSVALUE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOYALITYRATIOFROMSELLING() As String
        Get
            Return ResourceManager.GetString("LOYALITYRATIOFROMSELLING", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOYALITYRATIOFROMSELLING1() As String
        Get
            Return ResourceManager.GetString("LOYALITYRATIOFROMSELLING1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOYALITYRATIOFROMSELLING2() As String
        Get
            Return ResourceManager.GetString("LOYALITYRATIOFROMSELLING2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOYALTYPOINTSHISTORY() As String
        Get
            Return ResourceManager.GetString("LOYALTYPOINTSHISTORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LOYALTYPOINTSHISTORY1() As String
        Get
            Return ResourceManager.GetString("LOYALTYPOINTSHISTORY1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAGNETICCARD_CODE() As String
        Get
            Return ResourceManager.GetString("MAGNETICCARD/CODE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAGNETICCARDALREADYUSEDFORADIFFERENTCLIENT() As String
        Get
            Return ResourceManager.GetString("MAGNETICCARDALREADYUSEDFORADIFFERENTCLIENT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAILSENT() As String
        Get
            Return ResourceManager.GetString("MAILSENT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAIN() As String
        Get
            Return ResourceManager.GetString("MAIN", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAIN_CURRENCY_LABEL() As String
        Get
            Return ResourceManager.GetString("MAIN_CURRENCY_LABEL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAIN_GOLD_FUND_TYPE() As String
        Get
            Return ResourceManager.GetString("MAIN_GOLD_FUND_TYPE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAIN_IMAGE_X_AXIS() As String
        Get
            Return ResourceManager.GetString("MAIN_IMAGE_X_AXIS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAIN_IMAGE_Y_AXIS() As String
        Get
            Return ResourceManager.GetString("MAIN_IMAGE_Y_AXIS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINBALANCE() As String
        Get
            Return ResourceManager.GetString("MAINBALANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINBALANCEAMOUNTISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("MAINBALANCEAMOUNTISMANDATORY!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINCURRENCYPRICE() As String
        Get
            Return ResourceManager.GetString("MAINCURRENCYPRICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINDIAMONDS() As String
        Get
            Return ResourceManager.GetString("MAINDIAMONDS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINFUND() As String
        Get
            Return ResourceManager.GetString("MAINFUND", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINGOLDBALANCEPURITY() As String
        Get
            Return ResourceManager.GetString("MAINGOLDBALANCEPURITY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINIMAGE() As String
        Get
            Return ResourceManager.GetString("MAINIMAGE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINIMAGEHEIGHT() As String
        Get
            Return ResourceManager.GetString("MAINIMAGEHEIGHT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINIMAGEWIDTH() As String
        Get
            Return ResourceManager.GetString("MAINIMAGEWIDTH", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINITEM() As String
        Get
            Return ResourceManager.GetString("MAINITEM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINREPORT() As String
        Get
            Return ResourceManager.GetString("MAINREPORT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINTENANCE() As String
        Get
            Return ResourceManager.GetString("MAINTENANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAINTENANCEGOLDPREDEFINEDPRICE() As String
        Get
            Return ResourceManager.GetString("MAINTENANCEGOLDPREDEFINEDPRICE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MAKERECEIPTVOUCHER() As String
        Get
            Return ResourceManager.GetString("MAKERECEIPTVOUCHER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANAGEMENTREPORTS() As String
        Get
            Return ResourceManager.GetString("MANAGEMENTREPORTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANAGEOTHERCONTACTS() As String
        Get
            Return ResourceManager.GetString("MANAGEOTHERCONTACTS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANAGERCLEARANCE() As String
        Get
            Return ResourceManager.GetString("MANAGERCLEARANCE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANAGERCLEARNACE() As String
        Get
            Return ResourceManager.GetString("MANAGERCLEARNACE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANUFACTURING() As String
        Get
            Return ResourceManager.GetString("MANUFACTURING", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANUFACTURING_MODEL() As String
        Get
            Return ResourceManager.GetString("MANUFACTURING_MODEL", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANUFACTURINGMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("MANUFACTURINGMANAGEMENT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANUFACTURINGORDER() As String
        Get
            Return ResourceManager.GetString("MANUFACTURINGORDER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANUFACTURINGORDERDETAILS() As String
        Get
            Return ResourceManager.GetString("MANUFACTURINGORDERDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANUFACTURINGORDERDIRECTORY() As String
        Get
            Return ResourceManager.GetString("MANUFACTURINGORDERDIRECTORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANUFACTURINGORDERS() As String
        Get
            Return ResourceManager.GetString("MANUFACTURINGORDERS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MANUFACTURINGORDERWILLNOTBEBILLED_ASTHESTATUSISPENDING_PROCEEDINGWILLJUSTSAVETHEORDERANDNOTTHEBILL_AREYOUSUREYOUWANTTOPROCEED_() As String
        Get
            Return ResourceManager.GetString("MANUFACTURINGORDERWILLNOTBEBILLED,ASTHESTATUSISPENDING.PROCEEDINGWILLJUSTSAVETHEORDERANDN" &
                    "OTTHEBILL,AREYOUSUREYOUWANTTOPROCEED?", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MARGIN_INC() As String
        Get
            Return ResourceManager.GetString("MARGIN%INC", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MARGINPROFIT() As String
        Get
            Return ResourceManager.GetString("MARGINPROFIT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MARGINPROFIT_() As String
        Get
            Return ResourceManager.GetString("MARGINPROFIT%", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MARGINPROFIT_1() As String
        Get
            Return ResourceManager.GetString("MARGINPROFIT%1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MARGINPROFIT_ISMANDATORY() As String
        Get
            Return ResourceManager.GetString("MARGINPROFIT%ISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MARGINPROFITISMANDATORY() As String
        Get
            Return ResourceManager.GetString("MARGINPROFITISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MATCHESFOUND() As String
        Get
            Return ResourceManager.GetString("MATCHESFOUND", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MATCHINGWITHSTOCK() As String
        Get
            Return ResourceManager.GetString("MATCHINGWITHSTOCK", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MATCHITEM() As String
        Get
            Return ResourceManager.GetString("MATCHITEM", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MATCHITEM1() As String
        Get
            Return ResourceManager.GetString("MATCHITEM1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MATCHITEM2() As String
        Get
            Return ResourceManager.GetString("MATCHITEM2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MATRIX__() As String
        Get
            Return ResourceManager.GetString("MATRIX()", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MATRIX___() As String
        Get
            Return ResourceManager.GetString("MATRIX( )", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MATRIX___1() As String
        Get
            Return ResourceManager.GetString("MATRIX( )1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MDF() As String
        Get
            Return ResourceManager.GetString("MDF", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MENUDETAILS() As String
        Get
            Return ResourceManager.GetString("MENUDETAILS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MENUHEADERS() As String
        Get
            Return ResourceManager.GetString("MENUHEADERS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MENUSTRIP1() As String
        Get
            Return ResourceManager.GetString("MENUSTRIP1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MESSAGESHAVEBEENSUCCESSFULLYEXTRACTEDANDSAVEDTO_() As String
        Get
            Return ResourceManager.GetString("MESSAGESHAVEBEENSUCCESSFULLYEXTRACTEDANDSAVEDTO:", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MF_() As String
        Get
            Return ResourceManager.GetString("MF#", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MIGRATED() As String
        Get
            Return ResourceManager.GetString("MIGRATED", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MIGRATEIMAGESFROMLOCALTODB() As String
        Get
            Return ResourceManager.GetString("MIGRATEIMAGESFROMLOCALTODB", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MIGRATEITEMS() As String
        Get
            Return ResourceManager.GetString("MIGRATEITEMS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MIGRATEREMAININGIMAGESFROMLOCALTODB() As String
        Get
            Return ResourceManager.GetString("MIGRATEREMAININGIMAGESFROMLOCALTODB", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MIGRATION_INVENTORY_IDUPDATEDSUCCESSFULLY_() As String
        Get
            Return ResourceManager.GetString("MIGRATION_INVENTORY_IDUPDATEDSUCCESSFULLY!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MIGRATIONDIAMONDPO() As String
        Get
            Return ResourceManager.GetString("MIGRATIONDIAMONDPO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MIGRATIONINVENTORYID() As String
        Get
            Return ResourceManager.GetString("MIGRATIONINVENTORYID", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MINANDMAXRANGEAREMANDATORY_() As String
        Get
            Return ResourceManager.GetString("MINANDMAXRANGEAREMANDATORY!", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MISSING10157_JPGORNOPHOTO_JPGINAPPLICATIONFOLDER() As String
        Get
            Return ResourceManager.GetString("MISSING10157.JPGORNOPHOTO.JPGINAPPLICATIONFOLDER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MISSINGCATEGORYCONFIGURATION() As String
        Get
            Return ResourceManager.GetString("MISSINGCATEGORYCONFIGURATION", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MO_() As String
        Get
            Return ResourceManager.GetString("MO#", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MOBILE() As String
        Get
            Return ResourceManager.GetString("MOBILE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MOBILEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("MOBILEISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MOBILEMANDATORYHASBEEN() As String
        Get
            Return ResourceManager.GetString("MOBILEMANDATORYHASBEEN", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MOBILENUMBER() As String
        Get
            Return ResourceManager.GetString("MOBILENUMBER", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MOBILENUMBERALREADYEXIST() As String
        Get
            Return ResourceManager.GetString("MOBILENUMBERALREADYEXIST", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MOBILENUMBERALREADYEXISTONADIFFERENTCLIENT_AREYOUSUREYOUWANTTOPROCEED_() As String
        Get
            Return ResourceManager.GetString("MOBILENUMBERALREADYEXISTONADIFFERENTCLIENT,AREYOUSUREYOUWANTTOPROCEED?", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MOBILENUMBERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("MOBILENUMBERISMANDATORY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property MOBILENUMBERISMANDATORY1() As String
        Get
            Return ResourceManager.GetString("MOBILENUMBERISMANDATORY1", resourceCulture)
        End Get
    End Property
    
End Class
