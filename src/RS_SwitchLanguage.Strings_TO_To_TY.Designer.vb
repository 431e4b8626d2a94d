Option Strict On
Option Explicit On

Imports System

Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property TOTALGOLD_995_() As String
        Get
            Return ResourceManager.GetString("TOTALGOLD(995)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLD_995_1() As String
        Get
            Return ResourceManager.GetString("TOTALGOLD(995)1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLD1() As String
        Get
            Return ResourceManager.GetString("TOTALGOLD1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLD18K() As String
        Get
            Return ResourceManager.GetString("TOTALGOLD18K", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLD995() As String
        Get
            Return ResourceManager.GetString("TOTALGOLD995", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDCHARTS() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDCHARTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDDIFFERENCEIN_OUT() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDDIFFERENCEIN/OUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDDIFFERENCEIN_OUT1() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDDIFFERENCEIN/OUT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDDIFFERENCEIN_OUT2() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDDIFFERENCEIN/OUT2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDFUNDS() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDFUNDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDLOSSAMOUNT() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDLOSSAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDREMAINING() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDREMAINING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDREMAINING1() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDREMAINING1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDREMAINING2() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDREMAINING2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDSOLD() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDSOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDUSED() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDUSED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALGOLDWEIGHT() As String
        Get
            Return ResourceManager.GetString("TOTALGOLDWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALHOURS() As String
        Get
            Return ResourceManager.GetString("TOTALHOURS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALHOURSTHISMONTH() As String
        Get
            Return ResourceManager.GetString("TOTALHOURSTHISMONTH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALHT() As String
        Get
            Return ResourceManager.GetString("TOTALHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALIN() As String
        Get
            Return ResourceManager.GetString("TOTALIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALINHOURS() As String
        Get
            Return ResourceManager.GetString("TOTALINHOURS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALINMINUTES() As String
        Get
            Return ResourceManager.GetString("TOTALINMINUTES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALINVENTORYVALUE() As String
        Get
            Return ResourceManager.GetString("TOTALINVENTORYVALUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALITEMS_() As String
        Get
            Return ResourceManager.GetString("TOTALITEMS:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLABOR() As String
        Get
            Return ResourceManager.GetString("TOTALLABOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLABOR_PC() As String
        Get
            Return ResourceManager.GetString("TOTALLABOR/PC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLABOR_قيمةالأجور() As String
        Get
            Return ResourceManager.GetString("TOTALLABOR/قيمةالأجور", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLABOR1() As String
        Get
            Return ResourceManager.GetString("TOTALLABOR1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLABOR2() As String
        Get
            Return ResourceManager.GetString("TOTALLABOR2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLABOR3() As String
        Get
            Return ResourceManager.GetString("TOTALLABOR3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLABOR4() As String
        Get
            Return ResourceManager.GetString("TOTALLABOR4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLABORCOST() As String
        Get
            Return ResourceManager.GetString("TOTALLABORCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLABORPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TOTALLABORPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLBP() As String
        Get
            Return ResourceManager.GetString("TOTALLBP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLOSS_() As String
        Get
            Return ResourceManager.GetString("TOTALLOSS%", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLOSS_G_() As String
        Get
            Return ResourceManager.GetString("TOTALLOSS(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLOSSAMOUNT() As String
        Get
            Return ResourceManager.GetString("TOTALLOSSAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALLOSSDIFF_G_() As String
        Get
            Return ResourceManager.GetString("TOTALLOSSDIFF(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALMDCT() As String
        Get
            Return ResourceManager.GetString("TOTALMDCT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALMINS() As String
        Get
            Return ResourceManager.GetString("TOTALMINS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALMONEY() As String
        Get
            Return ResourceManager.GetString("TOTALMONEY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALMONEYACCOUNTS() As String
        Get
            Return ResourceManager.GetString("TOTALMONEYACCOUNTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALNET() As String
        Get
            Return ResourceManager.GetString("TOTALNET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALNETWEIGHT() As String
        Get
            Return ResourceManager.GetString("TOTALNETWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALODCT() As String
        Get
            Return ResourceManager.GetString("TOTALODCT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALORDERS() As String
        Get
            Return ResourceManager.GetString("TOTALORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALORDERS_() As String
        Get
            Return ResourceManager.GetString("TOTALORDERS:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALOTHER() As String
        Get
            Return ResourceManager.GetString("TOTALOTHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALOUT() As String
        Get
            Return ResourceManager.GetString("TOTALOUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALPENDING() As String
        Get
            Return ResourceManager.GetString("TOTALPENDING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALPLATINUM() As String
        Get
            Return ResourceManager.GetString("TOTALPLATINUM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALPLATINUM_G_() As String
        Get
            Return ResourceManager.GetString("TOTALPLATINUM(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALPRICE() As String
        Get
            Return ResourceManager.GetString("TOTALPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TOTALPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALQTY() As String
        Get
            Return ResourceManager.GetString("TOTALQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALRECEIVED() As String
        Get
            Return ResourceManager.GetString("TOTALRECEIVED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALREMAINING() As String
        Get
            Return ResourceManager.GetString("TOTALREMAINING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALREMAININGFROMBALANCE() As String
        Get
            Return ResourceManager.GetString("TOTALREMAININGFROMBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALREVENUE() As String
        Get
            Return ResourceManager.GetString("TOTALREVENUE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALS() As String
        Get
            Return ResourceManager.GetString("TOTALS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSALES() As String
        Get
            Return ResourceManager.GetString("TOTALSALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSALES1() As String
        Get
            Return ResourceManager.GetString("TOTALSALES1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSALES2() As String
        Get
            Return ResourceManager.GetString("TOTALSALES2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSALES3() As String
        Get
            Return ResourceManager.GetString("TOTALSALES3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSALES4() As String
        Get
            Return ResourceManager.GetString("TOTALSALES4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSALESAFTERRETURNS() As String
        Get
            Return ResourceManager.GetString("TOTALSALESAFTERRETURNS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSELLING() As String
        Get
            Return ResourceManager.GetString("TOTALSELLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSELLINGPRICE() As String
        Get
            Return ResourceManager.GetString("TOTALSELLINGPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSERVICES() As String
        Get
            Return ResourceManager.GetString("TOTALSERVICES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSERVICESCOST() As String
        Get
            Return ResourceManager.GetString("TOTALSERVICESCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSERVICESSELLING() As String
        Get
            Return ResourceManager.GetString("TOTALSERVICESSELLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSETTING() As String
        Get
            Return ResourceManager.GetString("TOTALSETTING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSILVER() As String
        Get
            Return ResourceManager.GetString("TOTALSILVER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSILVER_G_() As String
        Get
            Return ResourceManager.GetString("TOTALSILVER(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSILVERG() As String
        Get
            Return ResourceManager.GetString("TOTALSILVERG", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSMS() As String
        Get
            Return ResourceManager.GetString("TOTALSMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSTONEPRICE() As String
        Get
            Return ResourceManager.GetString("TOTALSTONEPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSTONES() As String
        Get
            Return ResourceManager.GetString("TOTALSTONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSTONESCOST() As String
        Get
            Return ResourceManager.GetString("TOTALSTONESCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSTONESCOST1() As String
        Get
            Return ResourceManager.GetString("TOTALSTONESCOST1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALSTONESSELLING() As String
        Get
            Return ResourceManager.GetString("TOTALSTONESSELLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALTAX() As String
        Get
            Return ResourceManager.GetString("TOTALTAX", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALTTC() As String
        Get
            Return ResourceManager.GetString("TOTALTTC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALUSD() As String
        Get
            Return ResourceManager.GetString("TOTALUSD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALVAT() As String
        Get
            Return ResourceManager.GetString("TOTALVAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALVISACHARGES() As String
        Get
            Return ResourceManager.GetString("TOTALVISACHARGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALWEIGHT() As String
        Get
            Return ResourceManager.GetString("TOTALWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALWEIGHT_G_INCLUDINGSTONES() As String
        Get
            Return ResourceManager.GetString("TOTALWEIGHT(G)INCLUDINGSTONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALWEIGHT995() As String
        Get
            Return ResourceManager.GetString("TOTALWEIGHT995", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALWEIGHTDIFF() As String
        Get
            Return ResourceManager.GetString("TOTALWEIGHTDIFF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALWEIGHTINCLUDINGSTONES() As String
        Get
            Return ResourceManager.GetString("TOTALWEIGHTINCLUDINGSTONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOTALWEIGHTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TOTALWEIGHTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOUCH() As String
        Get
            Return ResourceManager.GetString("TOUCH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOWAREHOUSE_BRANCH() As String
        Get
            Return ResourceManager.GetString("TOWAREHOUSE/BRANCH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TOWN() As String
        Get
            Return ResourceManager.GetString("TOWN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRACKDICREPANCIESWITHRAPPAPORT() As String
        Get
            Return ResourceManager.GetString("TRACKDICREPANCIESWITHRAPPAPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("TRANSACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSACTIONSDATES() As String
        Get
            Return ResourceManager.GetString("TRANSACTIONSDATES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSACTIONTYPE() As String
        Get
            Return ResourceManager.GetString("TRANSACTIONTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER() As String
        Get
            Return ResourceManager.GetString("TRANSFER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER14K_G_() As String
        Get
            Return ResourceManager.GetString("TRANSFER14K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER18K_G_() As String
        Get
            Return ResourceManager.GetString("TRANSFER18K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER18KAMOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TRANSFER18KAMOUNTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER18KTO995STOCK() As String
        Get
            Return ResourceManager.GetString("TRANSFER18KTO995STOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER21K_G_() As String
        Get
            Return ResourceManager.GetString("TRANSFER21K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER21KTO995STOCK() As String
        Get
            Return ResourceManager.GetString("TRANSFER21KTO995STOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER22K_G_() As String
        Get
            Return ResourceManager.GetString("TRANSFER22K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER22KTO995STOCK() As String
        Get
            Return ResourceManager.GetString("TRANSFER22KTO995STOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER24K_G_() As String
        Get
            Return ResourceManager.GetString("TRANSFER24K(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER24KTO995STOCK() As String
        Get
            Return ResourceManager.GetString("TRANSFER24KTO995STOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER995_G_() As String
        Get
            Return ResourceManager.GetString("TRANSFER995(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER995AMOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TRANSFER995AMOUNTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFER995COST() As String
        Get
            Return ResourceManager.GetString("TRANSFER995COST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERAMOUNT() As String
        Get
            Return ResourceManager.GetString("TRANSFERAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERAMOUNT995() As String
        Get
            Return ResourceManager.GetString("TRANSFERAMOUNT995", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERAMOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TRANSFERAMOUNTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERAMOUNTS() As String
        Get
            Return ResourceManager.GetString("TRANSFERAMOUNTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERAMOUNTSHOULDBELESSTHENSTOCKAMOUNT() As String
        Get
            Return ResourceManager.GetString("TRANSFERAMOUNTSHOULDBELESSTHENSTOCKAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERAMOUNTTOSTOCK() As String
        Get
            Return ResourceManager.GetString("TRANSFERAMOUNTTOSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERBETWEENACCOUNTS() As String
        Get
            Return ResourceManager.GetString("TRANSFERBETWEENACCOUNTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERBETWEENBRANCHEDOPERATIONSHASFAILED_PLEASETRYAGAIN_() As String
        Get
            Return ResourceManager.GetString("TRANSFERBETWEENBRANCHEDOPERATIONSHASFAILED.PLEASETRYAGAIN.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERBETWEENWAREHOUSES() As String
        Get
            Return ResourceManager.GetString("TRANSFERBETWEENWAREHOUSES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERBETWEENWAREHOUSES_BRANCHES() As String
        Get
            Return ResourceManager.GetString("TRANSFERBETWEENWAREHOUSES/BRANCHES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERBRANCHAUTOADD() As String
        Get
            Return ResourceManager.GetString("TRANSFERBRANCHAUTOADD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERBRANCHAUTOADDISSETTO() As String
        Get
            Return ResourceManager.GetString("TRANSFERBRANCHAUTOADDISSETTO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERCASHTOBANK() As String
        Get
            Return ResourceManager.GetString("TRANSFERCASHTOBANK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERCHEQUESBETWEENWAREHOUSES() As String
        Get
            Return ResourceManager.GetString("TRANSFERCHEQUESBETWEENWAREHOUSES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERCHEQUESFROMCASHIERTOSAFE() As String
        Get
            Return ResourceManager.GetString("TRANSFERCHEQUESFROMCASHIERTOSAFE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERCHEQUESFROMSAFETOCASHIER() As String
        Get
            Return ResourceManager.GetString("TRANSFERCHEQUESFROMSAFETOCASHIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERCHEQUESTOBANK() As String
        Get
            Return ResourceManager.GetString("TRANSFERCHEQUESTOBANK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERDATE() As String
        Get
            Return ResourceManager.GetString("TRANSFERDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERDEBTFROMSUPPLIERTOSUPPLIER() As String
        Get
            Return ResourceManager.GetString("TRANSFERDEBTFROMSUPPLIERTOSUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERDONE() As String
        Get
            Return ResourceManager.GetString("TRANSFERDONE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERDONESUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("TRANSFERDONESUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFEREDBY() As String
        Get
            Return ResourceManager.GetString("TRANSFEREDBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERFROM() As String
        Get
            Return ResourceManager.GetString("TRANSFERFROM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERFROM18KBALANCE() As String
        Get
            Return ResourceManager.GetString("TRANSFERFROM18KBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERFROM995BALANCE() As String
        Get
            Return ResourceManager.GetString("TRANSFERFROM995BALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERFROMBANKTOBANK() As String
        Get
            Return ResourceManager.GetString("TRANSFERFROMBANKTOBANK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERFROMBANKTOBANK1() As String
        Get
            Return ResourceManager.GetString("TRANSFERFROMBANKTOBANK1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERFROMBANKTOSHOP() As String
        Get
            Return ResourceManager.GetString("TRANSFERFROMBANKTOSHOP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERFROMCLIENT() As String
        Get
            Return ResourceManager.GetString("TRANSFERFROMCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERFROMSAFETOSUPPLIER1() As String
        Get
            Return ResourceManager.GetString("TRANSFERFROMSAFETOSUPPLIER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERFROMSHOPTOBANK() As String
        Get
            Return ResourceManager.GetString("TRANSFERFROMSHOPTOBANK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERFROMSUPPLIER1BACKTOSAFE() As String
        Get
            Return ResourceManager.GetString("TRANSFERFROMSUPPLIER1BACKTOSAFE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERGEMSBETWEENBRANCHEDOPERATIONSHASFAILED_PLEASETRYAGAIN_() As String
        Get
            Return ResourceManager.GetString("TRANSFERGEMSBETWEENBRANCHEDOPERATIONSHASFAILED.PLEASETRYAGAIN.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERGEMSBETWEENWAREHOUSE_BRANCHES() As String
        Get
            Return ResourceManager.GetString("TRANSFERGEMSBETWEENWAREHOUSE/BRANCHES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERISALLOWEDFOR18KPRODUCTSONLY() As String
        Get
            Return ResourceManager.GetString("TRANSFERISALLOWEDFOR18KPRODUCTSONLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERLOGS() As String
        Get
            Return ResourceManager.GetString("TRANSFERLOGS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERMONEY() As String
        Get
            Return ResourceManager.GetString("TRANSFERMONEY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERMONEYBETWEENCLIENTS() As String
        Get
            Return ResourceManager.GetString("TRANSFERMONEYBETWEENCLIENTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERMONEYBETWEENWAREHOUSES() As String
        Get
            Return ResourceManager.GetString("TRANSFERMONEYBETWEENWAREHOUSES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERMONEYCOST() As String
        Get
            Return ResourceManager.GetString("TRANSFERMONEYCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERMONEYFROMCASHIERTOSAFE() As String
        Get
            Return ResourceManager.GetString("TRANSFERMONEYFROMCASHIERTOSAFE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERMONEYFROMSAFETOCASHIER() As String
        Get
            Return ResourceManager.GetString("TRANSFERMONEYFROMSAFETOCASHIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERNOTEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TRANSFERNOTEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERNOTES() As String
        Get
            Return ResourceManager.GetString("TRANSFERNOTES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFEROPTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TRANSFEROPTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERQTY() As String
        Get
            Return ResourceManager.GetString("TRANSFERQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERQTY1() As String
        Get
            Return ResourceManager.GetString("TRANSFERQTY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERRECEPTION() As String
        Get
            Return ResourceManager.GetString("TRANSFERRECEPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERRECEPTIONOPERATIONSHASFAILED_PLEASETRYAGAIN_() As String
        Get
            Return ResourceManager.GetString("TRANSFERRECEPTIONOPERATIONSHASFAILED.PLEASETRYAGAIN.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERREDAMOUNT() As String
        Get
            Return ResourceManager.GetString("TRANSFERREDAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERREF_() As String
        Get
            Return ResourceManager.GetString("TRANSFERREF#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERREMARKS() As String
        Get
            Return ResourceManager.GetString("TRANSFERREMARKS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERSAFETOSUPPLIER1() As String
        Get
            Return ResourceManager.GetString("TRANSFERSAFETOSUPPLIER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERSTOCKTYPEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TRANSFERSTOCKTYPEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERSUCCESSFULLYDONE() As String
        Get
            Return ResourceManager.GetString("TRANSFERSUCCESSFULLYDONE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERSUPPLIER1TOSAFE() As String
        Get
            Return ResourceManager.GetString("TRANSFERSUPPLIER1TOSAFE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERTO() As String
        Get
            Return ResourceManager.GetString("TRANSFERTO", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERTOCLIENT() As String
        Get
            Return ResourceManager.GetString("TRANSFERTOCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERTOSUPPLIER() As String
        Get
            Return ResourceManager.GetString("TRANSFERTOSUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERWAREHOUSEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TRANSFERWAREHOUSEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERWASSUCCESSFUL() As String
        Get
            Return ResourceManager.GetString("TRANSFERWASSUCCESSFUL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERWEIGHT() As String
        Get
            Return ResourceManager.GetString("TRANSFERWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERWEIGHTBETWEENBULKGOLDITEMS() As String
        Get
            Return ResourceManager.GetString("TRANSFERWEIGHTBETWEENBULKGOLDITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERWEIGHTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TRANSFERWEIGHTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSFERWEIGHTISNOTAVAILABLEINTHEREQUESTEDBARCODE() As String
        Get
            Return ResourceManager.GetString("TRANSFERWEIGHTISNOTAVAILABLEINTHEREQUESTEDBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TRANSLATEDPROMPT() As String
        Get
            Return ResourceManager.GetString("TRANSLATEDPROMPT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property [TYPE]() As String
        Get
            Return ResourceManager.GetString("TYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPE_() As String
        Get
            Return ResourceManager.GetString("TYPE:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPE_STONEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("TYPE_STONEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPE_STONECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("TYPE_STONECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPEALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("TYPEALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPECANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("TYPECANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TYPEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPEISMANDATORY1() As String
        Get
            Return ResourceManager.GetString("TYPEISMANDATORY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPEOFALLOYALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("TYPEOFALLOYALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPEOFALLOYALREADYEXISTS_1() As String
        Get
            Return ResourceManager.GetString("TYPEOFALLOYALREADYEXISTS!1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPEOFALLOYALREADYEXISTS_2() As String
        Get
            Return ResourceManager.GetString("TYPEOFALLOYALREADYEXISTS!2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPEOFALLOYISMANDATORY() As String
        Get
            Return ResourceManager.GetString("TYPEOFALLOYISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPEOFALLOYISMANDATORY1() As String
        Get
            Return ResourceManager.GetString("TYPEOFALLOYISMANDATORY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property TYPEOFALLOYISMANDATORY2() As String
        Get
            Return ResourceManager.GetString("TYPEOFALLOYISMANDATORY2", resourceCulture)
        End Get
    End Property
End Class
