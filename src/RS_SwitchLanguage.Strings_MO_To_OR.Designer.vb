Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property MOBILENUMBERMANDATORY() As String
        Get
            Return ResourceManager.GetString("MOBILENUMBERMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODE() As String
        Get
            Return ResourceManager.GetString("MODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODEL() As String
        Get
            Return ResourceManager.GetString("MODEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODEL_() As String
        Get
            Return ResourceManager.GetString("MODEL#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODIFIEDBARCODEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("MODIFIEDBARCODEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODIFIEDCARATISGREATERTHANAVAILABLE() As String
        Get
            Return ResourceManager.GetString("MODIFIEDCARATISGREATERTHANAVAILABLE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODIFIEDQTY() As String
        Get
            Return ResourceManager.GetString("MODIFIEDQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODIFIEDQTYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("MODIFIEDQTYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODIFIEDSTONEQTY() As String
        Get
            Return ResourceManager.GetString("MODIFIEDSTONEQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODIFIEDWEIGHT() As String
        Get
            Return ResourceManager.GetString("MODIFIEDWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODIFIEDWEIGHTCT_G() As String
        Get
            Return ResourceManager.GetString("MODIFIEDWEIGHTCT/G", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODIFIEDWEIGHTINCARATSISMANDATORY() As String
        Get
            Return ResourceManager.GetString("MODIFIEDWEIGHTINCARATSISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MODIFIEDWEIGHTINCARATSORGRAMSISMANDATORY() As String
        Get
            Return ResourceManager.GetString("MODIFIEDWEIGHTINCARATSORGRAMSISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MOF_() As String
        Get
            Return ResourceManager.GetString("MOF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MOLD_() As String
        Get
            Return ResourceManager.GetString("MOLD#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MONEY() As String
        Get
            Return ResourceManager.GetString("MONEY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MONEYAMOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("MONEYAMOUNTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MONEYANDGOLDAMOUNTAREBOTHMANDATORY() As String
        Get
            Return ResourceManager.GetString("MONEYANDGOLDAMOUNTAREBOTHMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MONEYONLY() As String
        Get
            Return ResourceManager.GetString("MONEYONLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MONEYPRICE() As String
        Get
            Return ResourceManager.GetString("MONEYPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MONTH() As String
        Get
            Return ResourceManager.GetString("MONTH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MONTH_YEARSELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("MONTH/YEARSELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MONTURE_DIRECTORY() As String
        Get
            Return ResourceManager.GetString("MONTURE_DIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MOREDETAILS() As String
        Get
            Return ResourceManager.GetString("MOREDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MOREDETAILS1() As String
        Get
            Return ResourceManager.GetString("MOREDETAILS1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MOREDETAILS2() As String
        Get
            Return ResourceManager.GetString("MOREDETAILS2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MOUNTINGITEMSELECTIONISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("MOUNTINGITEMSELECTIONISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MOVESUCCESSFULLYDONE() As String
        Get
            Return ResourceManager.GetString("MOVESUCCESSFULLYDONE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MOVETOPRODUCTION() As String
        Get
            Return ResourceManager.GetString("MOVETOPRODUCTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MSG() As String
        Get
            Return ResourceManager.GetString("MSG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MSG1() As String
        Get
            Return ResourceManager.GetString("MSG1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MSGBOXMESSAGESANDTITLESHAVEBEENEXPORTEDTO_() As String
        Get
            Return ResourceManager.GetString("MSGBOXMESSAGESANDTITLESHAVEBEENEXPORTEDTO:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MULTIPLIERISMANDATORY() As String
        Get
            Return ResourceManager.GetString("MULTIPLIERISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MYDASHBOARD() As String
        Get
            Return ResourceManager.GetString("MYDASHBOARD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MYPORTREADER() As String
        Get
            Return ResourceManager.GetString("MYPORTREADER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MYREPORT() As String
        Get
            Return ResourceManager.GetString("MYREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NAME() As String
        Get
            Return ResourceManager.GetString("NAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NAME_MOBILE() As String
        Get
            Return ResourceManager.GetString("NAME/MOBILE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NAME_MOBILE1() As String
        Get
            Return ResourceManager.GetString("NAME/MOBILE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NAMEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("NAMEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NAMECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("NAMECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NAMEFILTER() As String
        Get
            Return ResourceManager.GetString("NAMEFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NAMEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("NAMEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NAMEISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("NAMEISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NAMEONCERTIFICATE() As String
        Get
            Return ResourceManager.GetString("NAMEONCERTIFICATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOADDYOURITEMBEFORESAVE() As String
        Get
            Return ResourceManager.GetString("NEEDTOADDYOURITEMBEFORESAVE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOADDYOURITEMSFIRST_() As String
        Get
            Return ResourceManager.GetString("NEEDTOADDYOURITEMSFIRST!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOCHECKOPENRETURNORDERFIRSTFROMOPERATIONS___RETURNORDER___OPENRETURNORDER() As String
        Get
            Return ResourceManager.GetString("NEEDTOCHECKOPENRETURNORDERFIRSTFROMOPERATIONS-->RETURNORDER-->OPENRETURNORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOCONFIGUREASTOCKITEMFIRSTFROM_SETUP__INVENTORYATTRIBUTES__STOCKTYPEDEFAULTS() As String
        Get
            Return ResourceManager.GetString("NEEDTOCONFIGUREASTOCKITEMFIRSTFROM:SETUP->INVENTORYATTRIBUTES->STOCKTYPED" & _
                    "EFAULTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTODELETEALLITEMSUNDERTHISPRODUCTIONORDERFIRST() As String
        Get
            Return ResourceManager.GetString("NEEDTODELETEALLITEMSUNDERTHISPRODUCTIONORDERFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOFINISHALLPENDINGORDERDETAILSBEFORE_() As String
        Get
            Return ResourceManager.GetString("NEEDTOFINISHALLPENDINGORDERDETAILSBEFORE.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOOPENTHEORDERFROM() As String
        Get
            Return ResourceManager.GetString("NEEDTOOPENTHEORDERFROM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOSAVETHECLIENTFIRST() As String
        Get
            Return ResourceManager.GetString("NEEDTOSAVETHECLIENTFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOSELECTANDORDERTOPRINT() As String
        Get
            Return ResourceManager.GetString("NEEDTOSELECTANDORDERTOPRINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOSELECTATEMPLATEFIRST() As String
        Get
            Return ResourceManager.GetString("NEEDTOSELECTATEMPLATEFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOSELECTATEMPLATEFIRST1() As String
        Get
            Return ResourceManager.GetString("NEEDTOSELECTATEMPLATEFIRST1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOSELECTTHECLIENTFIRST() As String
        Get
            Return ResourceManager.GetString("NEEDTOSELECTTHECLIENTFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOSELECTTHECORRECTRETURNQTY() As String
        Get
            Return ResourceManager.GetString("NEEDTOSELECTTHECORRECTRETURNQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOSELECTTHECORRECTSELLQTY() As String
        Get
            Return ResourceManager.GetString("NEEDTOSELECTTHECORRECTSELLQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOSELECTTHEROWYOUWANTTORETURNFIRST() As String
        Get
            Return ResourceManager.GetString("NEEDTOSELECTTHEROWYOUWANTTORETURNFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOSELECTTHEROWYOUWANTTOSELL() As String
        Get
            Return ResourceManager.GetString("NEEDTOSELECTTHEROWYOUWANTTOSELL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEEDTOUPDATETHESTATUSTOFINISHEDFIRST() As String
        Get
            Return ResourceManager.GetString("NEEDTOUPDATETHESTATUSTOFINISHEDFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NETAMOUNTTOFUNDS() As String
        Get
            Return ResourceManager.GetString("NETAMOUNTTOFUNDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NETAMOUNTTOSUPPLIERBALANCE() As String
        Get
            Return ResourceManager.GetString("NETAMOUNTTOSUPPLIERBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NETREVENUE() As String
        Get
            Return ResourceManager.GetString("NETREVENUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NETWEIGHT_G_() As String
        Get
            Return ResourceManager.GetString("NETWEIGHT(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWACCOUNT() As String
        Get
            Return ResourceManager.GetString("NEWACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWACCOUNTADJUSTMENT() As String
        Get
            Return ResourceManager.GetString("NEWACCOUNTADJUSTMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWCLIENT() As String
        Get
            Return ResourceManager.GetString("NEWCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWCLIENTPAYMENTVOUCHER() As String
        Get
            Return ResourceManager.GetString("NEWCLIENTPAYMENTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWEXPENSE() As String
        Get
            Return ResourceManager.GetString("NEWEXPENSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWEXPENSESENTRY() As String
        Get
            Return ResourceManager.GetString("NEWEXPENSESENTRY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWGOLDPREDEFINEDPRICE() As String
        Get
            Return ResourceManager.GetString("NEWGOLDPREDEFINEDPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWINVALUE() As String
        Get
            Return ResourceManager.GetString("NEWINVALUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWINVENTORY() As String
        Get
            Return ResourceManager.GetString("NEWINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWINVENTORYDIAMONDS() As String
        Get
            Return ResourceManager.GetString("NEWINVENTORYDIAMONDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWINVENTORYGOLD() As String
        Get
            Return ResourceManager.GetString("NEWINVENTORYGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWORDER() As String
        Get
            Return ResourceManager.GetString("NEWORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWOUTAMOUNT() As String
        Get
            Return ResourceManager.GetString("NEWOUTAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWOUTVALUE() As String
        Get
            Return ResourceManager.GetString("NEWOUTVALUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWPASSWORD() As String
        Get
            Return ResourceManager.GetString("NEWPASSWORD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWPASSWORDISDIFFERENTFORMTHECONFIRMEDONE() As String
        Get
            Return ResourceManager.GetString("NEWPASSWORDISDIFFERENTFORMTHECONFIRMEDONE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWPAYMENTVOUCHER() As String
        Get
            Return ResourceManager.GetString("NEWPAYMENTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWPRICE() As String
        Get
            Return ResourceManager.GetString("NEWPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("NEWPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWRECEIPTVOUCHER() As String
        Get
            Return ResourceManager.GetString("NEWRECEIPTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWRETURNORDER() As String
        Get
            Return ResourceManager.GetString("NEWRETURNORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWSALESORDER() As String
        Get
            Return ResourceManager.GetString("NEWSALESORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWSUPPLIER() As String
        Get
            Return ResourceManager.GetString("NEWSUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWSUPPLIERNAME() As String
        Get
            Return ResourceManager.GetString("NEWSUPPLIERNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWTOTAL() As String
        Get
            Return ResourceManager.GetString("NEWTOTAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWUSER() As String
        Get
            Return ResourceManager.GetString("NEWUSER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NEWUSER_EMPLOYEE() As String
        Get
            Return ResourceManager.GetString("NEWUSER/EMPLOYEE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NM() As String
        Get
            Return ResourceManager.GetString("NM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOCLIENTWERELOADED() As String
        Get
            Return ResourceManager.GetString("NOCLIENTWERELOADED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOITEMSWEREFOUNDFORGENERATEBILL() As String
        Get
            Return ResourceManager.GetString("NOITEMSWEREFOUNDFORGENERATEBILL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOMATCH() As String
        Get
            Return ResourceManager.GetString("NOMATCH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOMATCHINGLABELSFOUND_() As String
        Get
            Return ResourceManager.GetString("NOMATCHINGLABELSFOUND!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOMATCHINGLABELSFOUND_1() As String
        Get
            Return ResourceManager.GetString("NOMATCHINGLABELSFOUND!1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOMATCHINGLABELSFOUND_2() As String
        Get
            Return ResourceManager.GetString("NOMATCHINGLABELSFOUND!2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOMOREITEMSEXISTININVENTORY() As String
        Get
            Return ResourceManager.GetString("NOMOREITEMSEXISTININVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NONDIAMONDWEIGHTBETWEEN() As String
        Get
            Return ResourceManager.GetString("NONDIAMONDWEIGHTBETWEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NONDIAMONDWEIGHTBETWEEN1() As String
        Get
            Return ResourceManager.GetString("NONDIAMONDWEIGHTBETWEEN1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOPENDINGORDERSTOBESENT() As String
        Get
            Return ResourceManager.GetString("NOPENDINGORDERSTOBESENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOROWSFOUND_() As String
        Get
            Return ResourceManager.GetString("NOROWSFOUND.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOTE() As String
        Get
            Return ResourceManager.GetString("NOTE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOTEPAD() As String
        Get
            Return ResourceManager.GetString("NOTEPAD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOTES() As String
        Get
            Return ResourceManager.GetString("NOTES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOTES_REMARKS() As String
        Get
            Return ResourceManager.GetString("NOTES/REMARKS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOTESFIELDISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("NOTESFIELDISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOTETOPRINT() As String
        Get
            Return ResourceManager.GetString("NOTETOPRINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NOTMATCHINGWITHSTOCK() As String
        Get
            Return ResourceManager.GetString("NOTMATCHINGWITHSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NROFDAYS() As String
        Get
            Return ResourceManager.GetString("NROFDAYS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NUMBEROFCAD_S() As String
        Get
            Return ResourceManager.GetString("NUMBEROFCAD'S", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NUMBEROFGRAMS() As String
        Get
            Return ResourceManager.GetString("NUMBEROFGRAMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NUMBEROFPCSISMANDATORY() As String
        Get
            Return ResourceManager.GetString("NUMBEROFPCSISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NUMBEROFSTONECAN_TCONTAINDECIMALS_CHECKAGAIN_() As String
        Get
            Return ResourceManager.GetString("NUMBEROFSTONECAN'TCONTAINDECIMALS!CHECKAGAIN!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NUMBEROFSTONES() As String
        Get
            Return ResourceManager.GetString("NUMBEROFSTONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property NUMBEROFSTONESISMANDATORY() As String
        Get
            Return ResourceManager.GetString("NUMBEROFSTONESISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OCCASION() As String
        Get
            Return ResourceManager.GetString("OCCASION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OK() As String
        Get
            Return ResourceManager.GetString("OK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OLDCARAT() As String
        Get
            Return ResourceManager.GetString("OLDCARAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OLDDATAMIGRATION() As String
        Get
            Return ResourceManager.GetString("OLDDATAMIGRATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OLDPASSWORD() As String
        Get
            Return ResourceManager.GetString("OLDPASSWORD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OLDSTONESQTY() As String
        Get
            Return ResourceManager.GetString("OLDSTONESQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ONACCOUNT() As String
        Get
            Return ResourceManager.GetString("ONACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ONACCOUNT_LAYAWAYLABELBUTTONISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("ONACCOUNT/LAYAWAYLABELBUTTONISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ONCETHEDOWNLOADISFINISHED_THESYSTEMWILLBESTOPPEDAUTOMATICALLY_INTHEMEANTIMEDONOTWORKONTHESYSTEM_() As String
        Get
            Return ResourceManager.GetString("ONCETHEDOWNLOADISFINISHED,THESYSTEMWILLBESTOPPEDAUTOMATICALLY.INTHEMEANTIMED" & _
                    "ONOTWORKONTHESYSTEM.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ONLINEACCESS() As String
        Get
            Return ResourceManager.GetString("ONLINEACCESS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ONLINEORDERISALREADYOPEN_YOUWILLNEEDTOOPENTHEORDERMANUALLY() As String
        Get
            Return ResourceManager.GetString("ONLINEORDERISALREADYOPEN.YOUWILLNEEDTOOPENTHEORDERMANUALLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ONLINEORDERS() As String
        Get
            Return ResourceManager.GetString("ONLINEORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ONLINESTATUSMAP() As String
        Get
            Return ResourceManager.GetString("ONLINESTATUSMAP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ONLINEUSERSLIST() As String
        Get
            Return ResourceManager.GetString("ONLINEUSERSLIST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPENBARTENDERLABELFORMAT() As String
        Get
            Return ResourceManager.GetString("OPENBARTENDERLABELFORMAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPENCONSIGNMENTORDERS() As String
        Get
            Return ResourceManager.GetString("OPENCONSIGNMENTORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPENFORM() As String
        Get
            Return ResourceManager.GetString("OPENFORM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPENORDER_SEARCHBYCLIENT() As String
        Get
            Return ResourceManager.GetString("OPENORDER-SEARCHBYCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPENORDERS() As String
        Get
            Return ResourceManager.GetString("OPENORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPENORDERS_() As String
        Get
            Return ResourceManager.GetString("OPENORDERS:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPENQUOTATIONORDERS() As String
        Get
            Return ResourceManager.GetString("OPENQUOTATIONORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPENRETURNORDER() As String
        Get
            Return ResourceManager.GetString("OPENRETURNORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPENSALESORDER() As String
        Get
            Return ResourceManager.GetString("OPENSALESORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPERATIONDAY() As String
        Get
            Return ResourceManager.GetString("OPERATIONDAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPERATIONISAVAILABLEFORBULKITEMSONLY() As String
        Get
            Return ResourceManager.GetString("OPERATIONISAVAILABLEFORBULKITEMSONLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPERATIONS() As String
        Get
            Return ResourceManager.GetString("OPERATIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPERATIONSMENU() As String
        Get
            Return ResourceManager.GetString("OPERATIONSMENU", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPTIONCURRENTLYAVAILABLEFORINVOICESONLY() As String
        Get
            Return ResourceManager.GetString("OPTIONCURRENTLYAVAILABLEFORINVOICESONLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPTIONCURRENTLYNOTAVAILABLEFORTHISTRANSACTIONTYPE() As String
        Get
            Return ResourceManager.GetString("OPTIONCURRENTLYNOTAVAILABLEFORTHISTRANSACTIONTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("OPTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OPTIONNOTCONFIGURED_CONTACTSUPPORT() As String
        Get
            Return ResourceManager.GetString("OPTIONNOTCONFIGURED,CONTACTSUPPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDER() As String
        Get
            Return ResourceManager.GetString("ORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDER_() As String
        Get
            Return ResourceManager.GetString("ORDER#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDER_1() As String
        Get
            Return ResourceManager.GetString("ORDER#1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDER_RETURN_LOOKUP_KEEP_VISIBLE() As String
        Get
            Return ResourceManager.GetString("ORDER_RETURN_LOOKUP_KEEP_VISIBLE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERDATE() As String
        Get
            Return ResourceManager.GetString("ORDERDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERDEPOSIT() As String
        Get
            Return ResourceManager.GetString("ORDERDEPOSIT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERDESCRIPTION() As String
        Get
            Return ResourceManager.GetString("ORDERDESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERDETAILS() As String
        Get
            Return ResourceManager.GetString("ORDERDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERDETAILS1() As String
        Get
            Return ResourceManager.GetString("ORDERDETAILS1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERDOESN_TEXIST() As String
        Get
            Return ResourceManager.GetString("ORDERDOESN'TEXIST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDEREDQTY() As String
        Get
            Return ResourceManager.GetString("ORDEREDQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERFILTERING() As String
        Get
            Return ResourceManager.GetString("ORDERFILTERING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERFINISHEDBY() As String
        Get
            Return ResourceManager.GetString("ORDERFINISHEDBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("ORDERMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERNUMBER() As String
        Get
            Return ResourceManager.GetString("ORDERNUMBER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERREMARKS() As String
        Get
            Return ResourceManager.GetString("ORDERREMARKS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERRESTORED_CHECKYOUROPENORDERS() As String
        Get
            Return ResourceManager.GetString("ORDERRESTORED,CHECKYOUROPENORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERRETURN() As String
        Get
            Return ResourceManager.GetString("ORDERRETURN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERRETURN1() As String
        Get
            Return ResourceManager.GetString("ORDERRETURN1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERRETURNCANNOTBEDONE_NEEDTOCOMPLETEITFROMSALESRETURN() As String
        Get
            Return ResourceManager.GetString("ORDERRETURNCANNOTBEDONE;NEEDTOCOMPLETEITFROMSALESRETURN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERRETURNCANNOTBEDONE_NEEDTODOITFROMSALESRETURN() As String
        Get
            Return ResourceManager.GetString("ORDERRETURNCANNOTBEDONE;NEEDTODOITFROMSALESRETURN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERRETURNCANNOTBEDONE_ORDERHASMULTIPLEITEMSOTHERTHANTHEREMODELORDER_NEEDTODOITFROMSALESRETURN() As String
        Get
            Return ResourceManager.GetString("ORDERRETURNCANNOTBEDONE;ORDERHASMULTIPLEITEMSOTHERTHANTHEREMODELORDER.NEED" & _
                    "TODOITFROMSALESRETURN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERRETURNCANNOTBEDONE_ORDERHASMULTIPLEITEMSOTHERTHANTHEREPAIRORDER_NEEDTODOITFROMSALESRETURN() As String
        Get
            Return ResourceManager.GetString("ORDERRETURNCANNOTBEDONE;ORDERHASMULTIPLEITEMSOTHERTHANTHEREPAIRORDER.NEEDT" & _
                    "ODOITFROMSALESRETURN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERRETURNLOOKUPVISIBLE() As String
        Get
            Return ResourceManager.GetString("ORDERRETURNLOOKUPVISIBLE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERSELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ORDERSELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERSPRINTER1() As String
        Get
            Return ResourceManager.GetString("ORDERSPRINTER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERSPRINTER2() As String
        Get
            Return ResourceManager.GetString("ORDERSPRINTER2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERSRECEPTION() As String
        Get
            Return ResourceManager.GetString("ORDERSRECEPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERSUCCESSFULLYIMPORTED_() As String
        Get
            Return ResourceManager.GetString("ORDERSUCCESSFULLYIMPORTED!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERSUPDATEDARE() As String
        Get
            Return ResourceManager.GetString("ORDERSUPDATEDARE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERUPDATEDARE() As String
        Get
            Return ResourceManager.GetString("ORDERUPDATEDARE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORDERWASSUCCESSFULLYREVOKED_() As String
        Get
            Return ResourceManager.GetString("ORDERWASSUCCESSFULLYREVOKED.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORIGIN() As String
        Get
            Return ResourceManager.GetString("ORIGIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORIGINALBUYER() As String
        Get
            Return ResourceManager.GetString("ORIGINALBUYER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORIGINALMONEYCOST() As String
        Get
            Return ResourceManager.GetString("ORIGINALMONEYCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORIGINALPRICE() As String
        Get
            Return ResourceManager.GetString("ORIGINALPRICE", resourceCulture)
        End Get
    End Property

End Class
