'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property TYPEOFSERVICE() As String
        Get
            Return ResourceManager.GetString("TYPEOFSERVICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPEOFSERVICEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("TYPEOFSERVICEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPEOFSERVICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TYPEOFSERVICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNCOMPLETEDCASHREPORTS() As String
        Get
            Return ResourceManager.GetString("UNCOMPLETEDCASHREPORTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNCOMPLETEDCASHREPORTS_WAREHOUSEFUNDS_() As String
        Get
            Return ResourceManager.GetString("UNCOMPLETEDCASHREPORTS(WAREHOUSEFUNDS)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNCOMPLETEDCASHREPORTS_WAREHOUSEFUNDS_1() As String
        Get
            Return ResourceManager.GetString("UNCOMPLETEDCASHREPORTS(WAREHOUSEFUNDS)1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNCOMPLETEDSALES__RETURNS() As String
        Get
            Return ResourceManager.GetString("UNCOMPLETEDSALES&&RETURNS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNDER0_07CT() As String
        Get
            Return ResourceManager.GetString("UNDER0.07CT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNDER0_20CT() As String
        Get
            Return ResourceManager.GetString("UNDER0.20CT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNDER0_50CT() As String
        Get
            Return ResourceManager.GetString("UNDER0.50CT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNDER1_0CT() As String
        Get
            Return ResourceManager.GetString("UNDER1.0CT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNDER1_50CT() As String
        Get
            Return ResourceManager.GetString("UNDER1.50CT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNDER2_0CT() As String
        Get
            Return ResourceManager.GetString("UNDER2.0CT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNIQUEEXTERNAL() As String
        Get
            Return ResourceManager.GetString("UNIQUEEXTERNAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNIT() As String
        Get
            Return ResourceManager.GetString("UNIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNITPRICE() As String
        Get
            Return ResourceManager.GetString("UNITPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UNKNOWNCLIENT() As String
        Get
            Return ResourceManager.GetString("UNKNOWNCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATE() As String
        Get
            Return ResourceManager.GetString("UPDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATE__PRINT() As String
        Get
            Return ResourceManager.GetString("UPDATE&&PRINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATE__PUSHTOSALES() As String
        Get
            Return ResourceManager.GetString("UPDATE&&PUSHTOSALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATE_DELETESUCCESSFULLYEXECUTED() As String
        Get
            Return ResourceManager.GetString("UPDATE/DELETESUCCESSFULLYEXECUTED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATE1() As String
        Get
            Return ResourceManager.GetString("UPDATE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEACCOUNTINFORMATION() As String
        Get
            Return ResourceManager.GetString("UPDATEACCOUNTINFORMATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEALLOWEDFLATDISCOUNTSALESORDERGOLD() As String
        Get
            Return ResourceManager.GetString("UPDATEALLOWEDFLATDISCOUNTSALESORDERGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEALLPRICES() As String
        Get
            Return ResourceManager.GetString("UPDATEALLPRICES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEALLWAREHOUSES() As String
        Get
            Return ResourceManager.GetString("UPDATEALLWAREHOUSES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEAMOUNTISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("UPDATEAMOUNTISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEBIRTHDAYTEMPLATE() As String
        Get
            Return ResourceManager.GetString("UPDATEBIRTHDAYTEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATECLIENTINFORMATION() As String
        Get
            Return ResourceManager.GetString("UPDATECLIENTINFORMATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATECLIENTRVGOLDPURITYDOWNLIFT() As String
        Get
            Return ResourceManager.GetString("UPDATECLIENTRVGOLDPURITYDOWNLIFT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEDAMOUNT() As String
        Get
            Return ResourceManager.GetString("UPDATEDAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEDETAILS() As String
        Get
            Return ResourceManager.GetString("UPDATEDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("UPDATEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEDSUCCESSFULLY_() As String
        Get
            Return ResourceManager.GetString("UPDATEDSUCCESSFULLY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEDSUCCESSFULLY_1() As String
        Get
            Return ResourceManager.GetString("UPDATEDSUCCESSFULLY!1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEIMAGE() As String
        Get
            Return ResourceManager.GetString("UPDATEIMAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEIMAGESFROMBARCODE() As String
        Get
            Return ResourceManager.GetString("UPDATEIMAGESFROMBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEIMAGESFROMBARCODEBASEDONDYNAMICDIRECTORY() As String
        Get
            Return ResourceManager.GetString("UPDATEIMAGESFROMBARCODEBASEDONDYNAMICDIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEIMAGESFROMREF_() As String
        Get
            Return ResourceManager.GetString("UPDATEIMAGESFROMREF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEINFROMATIVESALESSMSTEMPLATE() As String
        Get
            Return ResourceManager.GetString("UPDATEINFROMATIVESALESSMSTEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATELIMITEDFIELDS() As String
        Get
            Return ResourceManager.GetString("UPDATELIMITEDFIELDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATELINE3() As String
        Get
            Return ResourceManager.GetString("UPDATELINE3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEORDER() As String
        Get
            Return ResourceManager.GetString("UPDATEORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEOUT() As String
        Get
            Return ResourceManager.GetString("UPDATEOUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEPRICEBASEDONEXTERNALREFERNCE_TEMPLATE() As String
        Get
            Return ResourceManager.GetString("UPDATEPRICEBASEDONEXTERNALREFERNCE#TEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEPRICES() As String
        Get
            Return ResourceManager.GetString("UPDATEPRICES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEPRODUCTIONSLA() As String
        Get
            Return ResourceManager.GetString("UPDATEPRODUCTIONSLA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEREPAIRORDERSMSTEMPLATE() As String
        Get
            Return ResourceManager.GetString("UPDATEREPAIRORDERSMSTEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEREPAIRSSLA() As String
        Get
            Return ResourceManager.GetString("UPDATEREPAIRSSLA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATESALESARCHIVEQUERY() As String
        Get
            Return ResourceManager.GetString("UPDATESALESARCHIVEQUERY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATESECCURRPOINCREASE() As String
        Get
            Return ResourceManager.GetString("UPDATESECCURRPOINCREASE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATESELLINGPRICEBASEDONFORMULA() As String
        Get
            Return ResourceManager.GetString("UPDATESELLINGPRICEBASEDONFORMULA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATESLATYPE() As String
        Get
            Return ResourceManager.GetString("UPDATESLATYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATESPECIALORDERSMSTEMPLATE() As String
        Get
            Return ResourceManager.GetString("UPDATESPECIALORDERSMSTEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATESTATUS() As String
        Get
            Return ResourceManager.GetString("UPDATESTATUS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATESTATUSNEW() As String
        Get
            Return ResourceManager.GetString("UPDATESTATUSNEW", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATESTATUSONGOING() As String
        Get
            Return ResourceManager.GetString("UPDATESTATUSONGOING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATESUPPLIERINFORMATION() As String
        Get
            Return ResourceManager.GetString("UPDATESUPPLIERINFORMATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATETOTHEMAXSEQUENCE() As String
        Get
            Return ResourceManager.GetString("UPDATETOTHEMAXSEQUENCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPDATEWAREHOUSE() As String
        Get
            Return ResourceManager.GetString("UPDATEWAREHOUSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property UPLOAD() As String
        Get
            Return ResourceManager.GetString("UPLOAD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property URL() As String
        Get
            Return ResourceManager.GetString("URL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USB_DRIVE() As String
        Get
            Return ResourceManager.GetString("USB_DRIVE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USD() As String
        Get
            Return ResourceManager.GetString("USD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USD__EURBUYING() As String
        Get
            Return ResourceManager.GetString("USD >EURBUYING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USD__EURBUYING1() As String
        Get
            Return ResourceManager.GetString("USD >EURBUYING1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USD__EURSELLING() As String
        Get
            Return ResourceManager.GetString("USD >EURSELLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USD__EURSELLING1() As String
        Get
            Return ResourceManager.GetString("USD >EURSELLING1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USD__GOLD() As String
        Get
            Return ResourceManager.GetString("USD&&GOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USD_EURBUYING() As String
        Get
            Return ResourceManager.GetString("USD>EURBUYING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USD_EURSELLING() As String
        Get
            Return ResourceManager.GetString("USD>EURSELLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USDBALANCE() As String
        Get
            Return ResourceManager.GetString("USDBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USDCASH() As String
        Get
            Return ResourceManager.GetString("USDCASH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USDCOSTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("USDCOSTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USDONLY() As String
        Get
            Return ResourceManager.GetString("USDONLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USEEXCELBARCODES() As String
        Get
            Return ResourceManager.GetString("USEEXCELBARCODES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USEEXISTINGBARCODE() As String
        Get
            Return ResourceManager.GetString("USEEXISTINGBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USER_EMPLOYEEMAINTENANCE() As String
        Get
            Return ResourceManager.GetString("USER/EMPLOYEEMAINTENANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERALREADYEXIST_CHOOSEANOTHERONE_() As String
        Get
            Return ResourceManager.GetString("USERALREADYEXIST,CHOOSEANOTHERONE!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERALREADYEXISTFORADIFFERENTCLIENT() As String
        Get
            Return ResourceManager.GetString("USERALREADYEXISTFORADIFFERENTCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERCODE() As String
        Get
            Return ResourceManager.GetString("USERCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERCREATEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("USERCREATEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERDIRECTORY() As String
        Get
            Return ResourceManager.GetString("USERDIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERMAINTENANCE() As String
        Get
            Return ResourceManager.GetString("USERMAINTENANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERNAME() As String
        Get
            Return ResourceManager.GetString("USERNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERNAMEALREADYEXISTS() As String
        Get
            Return ResourceManager.GetString("USERNAMEALREADYEXISTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERNAMEANDPASSWORDAREMANDATORY() As String
        Get
            Return ResourceManager.GetString("USERNAMEANDPASSWORDAREMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERNAMEANDPASSWORDAREMANDATORY_() As String
        Get
            Return ResourceManager.GetString("USERNAMEANDPASSWORDAREMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERSELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("USERSELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property USERSUCCESSFULLYDELETED() As String
        Get
            Return ResourceManager.GetString("USERSUCCESSFULLYDELETED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VALIDATEPRICESWITHRAPPAPORT() As String
        Get
            Return ResourceManager.GetString("VALIDATEPRICESWITHRAPPAPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VALIDATION() As String
        Get
            Return ResourceManager.GetString("VALIDATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VALIDATIONSCANONLY() As String
        Get
            Return ResourceManager.GetString("VALIDATIONSCANONLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VALIDATIONSCANONLY1() As String
        Get
            Return ResourceManager.GetString("VALIDATIONSCANONLY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VALIDATIONSCANONLY2() As String
        Get
            Return ResourceManager.GetString("VALIDATIONSCANONLY2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VALUATIONPRICE() As String
        Get
            Return ResourceManager.GetString("VALUATIONPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VARIANTDETAILS() As String
        Get
            Return ResourceManager.GetString("VARIANTDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VAT() As String
        Get
            Return ResourceManager.GetString("VAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VAT_() As String
        Get
            Return ResourceManager.GetString("VAT%", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VAT_1() As String
        Get
            Return ResourceManager.GetString("VAT%1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VAT_ISMANDATORY() As String
        Get
            Return ResourceManager.GetString("VAT%ISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VAT_TYPE() As String
        Get
            Return ResourceManager.GetString("VAT_TYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VATISMANDATORY() As String
        Get
            Return ResourceManager.GetString("VATISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VENDOR() As String
        Get
            Return ResourceManager.GetString("VENDOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VERSION() As String
        Get
            Return ResourceManager.GetString("VERSION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIDEOSOURCEPLAYER1() As String
        Get
            Return ResourceManager.GetString("VIDEOSOURCEPLAYER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIDEOUPLOAD() As String
        Get
            Return ResourceManager.GetString("VIDEOUPLOAD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIEW() As String
        Get
            Return ResourceManager.GetString("VIEW", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIEWDETAILS() As String
        Get
            Return ResourceManager.GetString("VIEWDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIEWINVENTORYIMAGES() As String
        Get
            Return ResourceManager.GetString("VIEWINVENTORYIMAGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIEWMYORDERS() As String
        Get
            Return ResourceManager.GetString("VIEWMYORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIEWPRODUCTIONDETAILS() As String
        Get
            Return ResourceManager.GetString("VIEWPRODUCTIONDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIEWRAPPAPORTLIVE() As String
        Get
            Return ResourceManager.GetString("VIEWRAPPAPORTLIVE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIEWREPORT() As String
        Get
            Return ResourceManager.GetString("VIEWREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIEWVALIDATIONPANEL() As String
        Get
            Return ResourceManager.GetString("VIEWVALIDATIONPANEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIRTUALCOST_INC() As String
        Get
            Return ResourceManager.GetString("VIRTUALCOST%INC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIRTUALCOST_INCREASE() As String
        Get
            Return ResourceManager.GetString("VIRTUALCOST%INCREASE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VIRTUALCOSTPRICE() As String
        Get
            Return ResourceManager.GetString("VIRTUALCOSTPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VISACHARGES() As String
        Get
            Return ResourceManager.GetString("VISACHARGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VISANOTCONFIGURED() As String
        Get
            Return ResourceManager.GetString("VISANOTCONFIGURED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property VOUCHERS() As String
        Get
            Return ResourceManager.GetString("VOUCHERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSE() As String
        Get
            Return ResourceManager.GetString("WAREHOUSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSE_() As String
        Get
            Return ResourceManager.GetString("WAREHOUSE:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSE_BRANCH() As String
        Get
            Return ResourceManager.GetString("WAREHOUSE/BRANCH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSE_BRANCHFUNDS() As String
        Get
            Return ResourceManager.GetString("WAREHOUSE/BRANCHFUNDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSE_BRANCHISMANDATORY() As String
        Get
            Return ResourceManager.GetString("WAREHOUSE/BRANCHISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSEALREADYADDED_() As String
        Get
            Return ResourceManager.GetString("WAREHOUSEALREADYADDED!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("WAREHOUSEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSEFUNDSADJUSTMENT() As String
        Get
            Return ResourceManager.GetString("WAREHOUSEFUNDSADJUSTMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSEFUNDSADJUSTMENTS() As String
        Get
            Return ResourceManager.GetString("WAREHOUSEFUNDSADJUSTMENTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSEFUNDSSTATEMENT() As String
        Get
            Return ResourceManager.GetString("WAREHOUSEFUNDSSTATEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSEFUNDSVIEW_SETUPFUNDS_() As String
        Get
            Return ResourceManager.GetString("WAREHOUSEFUNDSVIEW(SETUPFUNDS)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSEFUNDSVIEWFEATUREHASBEEN() As String
        Get
            Return ResourceManager.GetString("WAREHOUSEFUNDSVIEWFEATUREHASBEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("WAREHOUSEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSEISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("WAREHOUSEISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSES() As String
        Get
            Return ResourceManager.GetString("WAREHOUSES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSES_BRANCHES() As String
        Get
            Return ResourceManager.GetString("WAREHOUSES/BRANCHES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSESAREMANDATORY() As String
        Get
            Return ResourceManager.GetString("WAREHOUSESAREMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSESCANNOTBETHESAME() As String
        Get
            Return ResourceManager.GetString("WAREHOUSESCANNOTBETHESAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSESELECTIONISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("WAREHOUSESELECTIONISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WAREHOUSESFUNDSSTATEMENT() As String
        Get
            Return ResourceManager.GetString("WAREHOUSESFUNDSSTATEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEBSITECONTROL() As String
        Get
            Return ResourceManager.GetString("WEBSITECONTROL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEBSITEINTEGRATION() As String
        Get
            Return ResourceManager.GetString("WEBSITEINTEGRATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEBSITEORDER_() As String
        Get
            Return ResourceManager.GetString("WEBSITEORDER#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEBSITEPRODID() As String
        Get
            Return ResourceManager.GetString("WEBSITEPRODID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEBSITEPRODUCTID() As String
        Get
            Return ResourceManager.GetString("WEBSITEPRODUCTID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEBSITEVARIANTID() As String
        Get
            Return ResourceManager.GetString("WEBSITEVARIANTID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHT() As String
        Get
            Return ResourceManager.GetString("WEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHT_A_() As String
        Get
            Return ResourceManager.GetString("WEIGHT(A)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHT_B_() As String
        Get
            Return ResourceManager.GetString("WEIGHT(B)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHT_G_() As String
        Get
            Return ResourceManager.GetString("WEIGHT(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHT_G__الوزن() As String
        Get
            Return ResourceManager.GetString("WEIGHT(G)/الوزن", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHT_G__الوزنالصافي() As String
        Get
            Return ResourceManager.GetString("WEIGHT(G)/الوزنالصافي", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHT_G_1() As String
        Get
            Return ResourceManager.GetString("WEIGHT(G)1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHT_G_2() As String
        Get
            Return ResourceManager.GetString("WEIGHT(G)2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHT_G_995() As String
        Get
            Return ResourceManager.GetString("WEIGHT(G)995", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTA() As String
        Get
            Return ResourceManager.GetString("WEIGHTA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTAFTER() As String
        Get
            Return ResourceManager.GetString("WEIGHTAFTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTAFTERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("WEIGHTAFTERISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTB() As String
        Get
            Return ResourceManager.GetString("WEIGHTB", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTBEFORE() As String
        Get
            Return ResourceManager.GetString("WEIGHTBEFORE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTBEFOREISMANDATORY() As String
        Get
            Return ResourceManager.GetString("WEIGHTBEFOREISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTBEFORELOSS() As String
        Get
            Return ResourceManager.GetString("WEIGHTBEFORELOSS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTBEFOREPRODA() As String
        Get
            Return ResourceManager.GetString("WEIGHTBEFOREPRODA", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTBEFOREPRODUCTIONLOSSCONTROLIS() As String
        Get
            Return ResourceManager.GetString("WEIGHTBEFOREPRODUCTIONLOSSCONTROLIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTBETWEEN() As String
        Get
            Return ResourceManager.GetString("WEIGHTBETWEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTCAN_TBE0() As String
        Get
            Return ResourceManager.GetString("WEIGHTCAN'TBE0", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTGOLD() As String
        Get
            Return ResourceManager.GetString("WEIGHTGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTINGRAM() As String
        Get
            Return ResourceManager.GetString("WEIGHTINGRAM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("WEIGHTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTLOSS() As String
        Get
            Return ResourceManager.GetString("WEIGHTLOSS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTOFDIAMONDS() As String
        Get
            Return ResourceManager.GetString("WEIGHTOFDIAMONDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTOFGOLD() As String
        Get
            Return ResourceManager.GetString("WEIGHTOFGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTOFGOLDISMANDATORY() As String
        Get
            Return ResourceManager.GetString("WEIGHTOFGOLDISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTOFSTONE_CT_() As String
        Get
            Return ResourceManager.GetString("WEIGHTOFSTONE(CT)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTRANGE() As String
        Get
            Return ResourceManager.GetString("WEIGHTRANGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTSOURCE() As String
        Get
            Return ResourceManager.GetString("WEIGHTSOURCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTTARGET() As String
        Get
            Return ResourceManager.GetString("WEIGHTTARGET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTTOIMPORTISMANDATORYASITEMISOFTYPEBULK() As String
        Get
            Return ResourceManager.GetString("WEIGHTTOIMPORTISMANDATORYASITEMISOFTYPEBULK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WEIGHTVALIDATION() As String
        Get
            Return ResourceManager.GetString("WEIGHTVALIDATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WELCOME_() As String
        Get
            Return ResourceManager.GetString("WELCOME:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WGHT() As String
        Get
            Return ResourceManager.GetString("WGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WGHT2() As String
        Get
            Return ResourceManager.GetString("WGHT2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WHATSAPP() As String
        Get
            Return ResourceManager.GetString("WHATSAPP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WHITE() As String
        Get
            Return ResourceManager.GetString("WHITE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WHOLESALE() As String
        Get
            Return ResourceManager.GetString("WHOLESALE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WHOLESALE_TRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("WHOLESALE_TRANSACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WHOLESALER() As String
        Get
            Return ResourceManager.GetString("WHOLESALER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WHOLESALERECEIPTVOUCHER() As String
        Get
            Return ResourceManager.GetString("WHOLESALERECEIPTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WHOLESALERECEIPTVOUHCERFEATUREIS() As String
        Get
            Return ResourceManager.GetString("WHOLESALERECEIPTVOUHCERFEATUREIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WHOLESALETRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("WHOLESALETRANSACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WIDTH() As String
        Get
            Return ResourceManager.GetString("WIDTH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WITHCERTIFICATE() As String
        Get
            Return ResourceManager.GetString("WITHCERTIFICATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WITHREVENUE() As String
        Get
            Return ResourceManager.GetString("WITHREVENUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WORDCOUNT() As String
        Get
            Return ResourceManager.GetString("WORDCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WORKER() As String
        Get
            Return ResourceManager.GetString("WORKER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WORKERALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("WORKERALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WORKERCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("WORKERCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WORKERISMISSING() As String
        Get
            Return ResourceManager.GetString("WORKERISMISSING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WORKERS() As String
        Get
            Return ResourceManager.GetString("WORKERS", resourceCulture)
        End Get
    End Property
End Class
