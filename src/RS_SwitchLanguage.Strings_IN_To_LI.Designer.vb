Option Strict On
Option Explicit On


Partial Class RS_SwitchLanguage

    Friend Shared ReadOnly Property INVENTORYTRANSFERS() As String
        Get
            Return ResourceManager.GetString("INVENTORYTRANSFERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYTREND() As String
        Get
            Return ResourceManager.GetString("INVENTORYTREND", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYTYPE() As String
        Get
            Return ResourceManager.GetString("INVENTORYTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYUPDATE_DELETE() As String
        Get
            Return ResourceManager.GetString("INVENTORYUPDATE/DELETE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYUPDATE_DELETE1() As String
        Get
            Return ResourceManager.GetString("INVENTORYUPDATE/DELETE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYUPDATE_DELETE2() As String
        Get
            Return ResourceManager.GetString("INVENTORYUPDATE/DELETE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYUPDATEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("INVENTORYUPDATEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYVALIDATION() As String
        Get
            Return ResourceManager.GetString("INVENTORYVALIDATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYVALIDATIONRESET() As String
        Get
            Return ResourceManager.GetString("INVENTORYVALIDATIONRESET", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYVALIDATIONRESETSUCCESSFULLYDONE_() As String
        Get
            Return ResourceManager.GetString("INVENTORYVALIDATIONRESETSUCCESSFULLYDONE.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYVALIDATIONSKIPSCANNEDITEM() As String
        Get
            Return ResourceManager.GetString("INVENTORYVALIDATIONSKIPSCANNEDITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYWEIGHTBEFOREPRODUCTIONLOSSCONTROL() As String
        Get
            Return ResourceManager.GetString("INVENTORYWEIGHTBEFOREPRODUCTIONLOSSCONTROL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYWITHSELLINGPRICE_0() As String
        Get
            Return ResourceManager.GetString("INVENTORYWITHSELLINGPRICE 0", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYWITHSELLINGPRICE_01() As String
        Get
            Return ResourceManager.GetString("INVENTORYWITHSELLINGPRICE 01", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVENTORYWITHSELLINGPRICE0() As String
        Get
            Return ResourceManager.GetString("INVENTORYWITHSELLINGPRICE0", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVNOPRICE() As String
        Get
            Return ResourceManager.GetString("INVNOPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVNOSPECS() As String
        Get
            Return ResourceManager.GetString("INVNOSPECS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICE_() As String
        Get
            Return ResourceManager.GetString("INVOICE#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICE_1() As String
        Get
            Return ResourceManager.GetString("INVOICE#1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICE_CONTAIN_MULTIPLE_WAREHOUSES() As String
        Get
            Return ResourceManager.GetString("INVOICE_CONTAIN_MULTIPLE_WAREHOUSES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICE_DIRECTORY() As String
        Get
            Return ResourceManager.GetString("INVOICE_DIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICECONTAINMULTIPLEWAREHOUSES() As String
        Get
            Return ResourceManager.GetString("INVOICECONTAINMULTIPLEWAREHOUSES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICEDISPLAYFIELDS() As String
        Get
            Return ResourceManager.GetString("INVOICEDISPLAYFIELDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICEEXTRALAYOUTHASBEEN() As String
        Get
            Return ResourceManager.GetString("INVOICEEXTRALAYOUTHASBEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICEEXTRAPRINTINGLAYOUT() As String
        Get
            Return ResourceManager.GetString("INVOICEEXTRAPRINTINGLAYOUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICELAYOUT() As String
        Get
            Return ResourceManager.GetString("INVOICELAYOUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICENUMBER() As String
        Get
            Return ResourceManager.GetString("INVOICENUMBER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICEPRINTBUTTONSAREALLMANDATORY_() As String
        Get
            Return ResourceManager.GetString("INVOICEPRINTBUTTONSAREALLMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICEREMARKS() As String
        Get
            Return ResourceManager.GetString("INVOICEREMARKS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICERETURNS() As String
        Get
            Return ResourceManager.GetString("INVOICERETURNS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICEREVOKEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("INVOICEREVOKEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICESETTLEMENT() As String
        Get
            Return ResourceManager.GetString("INVOICESETTLEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVOICESETTLMENT() As String
        Get
            Return ResourceManager.GetString("INVOICESETTLMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVREPORTPRINTTEMPLATE() As String
        Get
            Return ResourceManager.GetString("INVREPORTPRINTTEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVTEMPLATE2() As String
        Get
            Return ResourceManager.GetString("INVTEMPLATE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property INVTEMPLATE3() As String
        Get
            Return ResourceManager.GetString("INVTEMPLATE3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property IO_() As String
        Get
            Return ResourceManager.GetString("IO#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ISSUEWITHTHEDELETE() As String
        Get
            Return ResourceManager.GetString("ISSUEWITHTHEDELETE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITALIC() As String
        Get
            Return ResourceManager.GetString("ITALIC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEM() As String
        Get
            Return ResourceManager.GetString("ITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEM_() As String
        Get
            Return ResourceManager.GetString("ITEM#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEM_GROUP_MANDATORY() As String
        Get
            Return ResourceManager.GetString("ITEM_GROUP_MANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEM_GROUP_MANDATORY1() As String
        Get
            Return ResourceManager.GetString("ITEM_GROUP_MANDATORY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEM_GROUP_MANDATORY2() As String
        Get
            Return ResourceManager.GetString("ITEM_GROUP_MANDATORY2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMADDEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("ITEMADDEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMALREADYEXIST_() As String
        Get
            Return ResourceManager.GetString("ITEMALREADYEXIST.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMALREADYEXISTINSTOCK_RESTORECOULDN_TBEDONE() As String
        Get
            Return ResourceManager.GetString("ITEMALREADYEXISTINSTOCK;RESTORECOULDN'TBEDONE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMBEINGSOLDHASDIFFERENTWEIGHTTHANTHEONEINSTOCK() As String
        Get
            Return ResourceManager.GetString("ITEMBEINGSOLDHASDIFFERENTWEIGHTTHANTHEONEINSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMCREATIONDATE() As String
        Get
            Return ResourceManager.GetString("ITEMCREATIONDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMDELETEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("ITEMDELETEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMDELIVEREDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("ITEMDELIVEREDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMDESCRIPTION() As String
        Get
            Return ResourceManager.GetString("ITEMDESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMDESCRIPTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ITEMDESCRIPTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMDISC() As String
        Get
            Return ResourceManager.GetString("ITEMDISC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMDOESN_TEXIST() As String
        Get
            Return ResourceManager.GetString("ITEMDOESN'TEXIST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMDOESN_TEXIST_() As String
        Get
            Return ResourceManager.GetString("ITEMDOESN'TEXIST.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMDOESN_TEXISTINSTOCK() As String
        Get
            Return ResourceManager.GetString("ITEMDOESN'TEXISTINSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMDOESNOTEXISTININVENTORY() As String
        Get
            Return ResourceManager.GetString("ITEMDOESNOTEXISTININVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMDOESNOTEXISTINSTOCK_() As String
        Get
            Return ResourceManager.GetString("ITEMDOESNOTEXISTINSTOCK!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMDOESNTEXISTINSTOCK_ORHASNOREMAININGQTY() As String
        Get
            Return ResourceManager.GetString("ITEMDOESNTEXISTINSTOCK,ORHASNOREMAININGQTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMENTRYDATE() As String
        Get
            Return ResourceManager.GetString("ITEMENTRYDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMFILTER() As String
        Get
            Return ResourceManager.GetString("ITEMFILTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMGROUP() As String
        Get
            Return ResourceManager.GetString("ITEMGROUP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMGROUP1() As String
        Get
            Return ResourceManager.GetString("ITEMGROUP1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMGROUP2() As String
        Get
            Return ResourceManager.GetString("ITEMGROUP2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMGROUPISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ITEMGROUPISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMGROUPISMANDATORY1() As String
        Get
            Return ResourceManager.GetString("ITEMGROUPISMANDATORY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMGROUPISMANDATORY2() As String
        Get
            Return ResourceManager.GetString("ITEMGROUPISMANDATORY2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMGROUPMANDATORY() As String
        Get
            Return ResourceManager.GetString("ITEMGROUPMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMGROUPMANDATORY1() As String
        Get
            Return ResourceManager.GetString("ITEMGROUPMANDATORY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMGROUPMANDATORY2() As String
        Get
            Return ResourceManager.GetString("ITEMGROUPMANDATORY2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMHISTORY() As String
        Get
            Return ResourceManager.GetString("ITEMHISTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMHISTORY1() As String
        Get
            Return ResourceManager.GetString("ITEMHISTORY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMHISTORY2() As String
        Get
            Return ResourceManager.GetString("ITEMHISTORY2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMISINWRONGLOCATION_PLEASECHANGEIT_() As String
        Get
            Return ResourceManager.GetString("ITEMISINWRONGLOCATION.PLEASECHANGEIT!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMNOLONGEREXISTINSTOCK_CARATSWILLNOTBERETURNTOINVENTORY() As String
        Get
            Return ResourceManager.GetString("ITEMNOLONGEREXISTINSTOCK,CARATSWILLNOTBERETURNTOINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMNOTSELECTED() As String
        Get
            Return ResourceManager.GetString("ITEMNOTSELECTED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMPRODUCTID() As String
        Get
            Return ResourceManager.GetString("ITEMPRODUCTID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMPRODUCTIDISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ITEMPRODUCTIDISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMRESTOREDSUCCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("ITEMRESTOREDSUCCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMRETURNEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("ITEMRETURNEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMSELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ITEMSELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMSHAPE() As String
        Get
            Return ResourceManager.GetString("ITEMSHAPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMSHOULDBESELECTEDFIRST() As String
        Get
            Return ResourceManager.GetString("ITEMSHOULDBESELECTEDFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMSIZE() As String
        Get
            Return ResourceManager.GetString("ITEMSIZE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMSWITHGOLDONLY() As String
        Get
            Return ResourceManager.GetString("ITEMSWITHGOLDONLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMSWITHSTONEDETAILS() As String
        Get
            Return ResourceManager.GetString("ITEMSWITHSTONEDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMSWITHSTONEDETAILS2() As String
        Get
            Return ResourceManager.GetString("ITEMSWITHSTONEDETAILS2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMTRANSFERWASSUCCESSFUL() As String
        Get
            Return ResourceManager.GetString("ITEMTRANSFERWASSUCCESSFUL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMTYPE() As String
        Get
            Return ResourceManager.GetString("ITEMTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMTYPEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ITEMTYPEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMVARIANTID() As String
        Get
            Return ResourceManager.GetString("ITEMVARIANTID", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ITEMVARIANTIDISMANDATORY() As String
        Get
            Return ResourceManager.GetString("ITEMVARIANTIDISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property JEWELRY() As String
        Get
            Return ResourceManager.GetString("JEWELRY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property JEWELRYITEMS() As String
        Get
            Return ResourceManager.GetString("JEWELRYITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property JOB_() As String
        Get
            Return ResourceManager.GetString("JOB#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property JOBCHARGE() As String
        Get
            Return ResourceManager.GetString("JOBCHARGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property JOBDESCRIPTION() As String
        Get
            Return ResourceManager.GetString("JOBDESCRIPTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property JOBDESCRIPTION_() As String
        Get
            Return ResourceManager.GetString("JOBDESCRIPTION#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property JOBDETAILS() As String
        Get
            Return ResourceManager.GetString("JOBDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property JOBDONE_() As String
        Get
            Return ResourceManager.GetString("JOBDONE!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property JOBSTATUSISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("JOBSTATUSISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property JOBTITLE() As String
        Get
            Return ResourceManager.GetString("JOBTITLE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property KEY() As String
        Get
            Return ResourceManager.GetString("KEY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property KEY1() As String
        Get
            Return ResourceManager.GetString("KEY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property KEY1ISMANDATORY() As String
        Get
            Return ResourceManager.GetString("KEY1ISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property KEY2() As String
        Get
            Return ResourceManager.GetString("KEY2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property KEY2ISMANDATORY() As String
        Get
            Return ResourceManager.GetString("KEY2ISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABEL1() As String
        Get
            Return ResourceManager.GetString("LABEL1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABEL2() As String
        Get
            Return ResourceManager.GetString("LABEL2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABEL3() As String
        Get
            Return ResourceManager.GetString("LABEL3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABELPRINT() As String
        Get
            Return ResourceManager.GetString("LABELPRINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABOR() As String
        Get
            Return ResourceManager.GetString("LABOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABOR_() As String
        Get
            Return ResourceManager.GetString("LABOR:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABOR__() As String
        Get
            Return ResourceManager.GetString("LABOR()", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABOR___() As String
        Get
            Return ResourceManager.GetString("LABOR( )", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABOR___1() As String
        Get
            Return ResourceManager.GetString("LABOR( )1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABOR_G() As String
        Get
            Return ResourceManager.GetString("LABOR/G", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABOR_G_A_() As String
        Get
            Return ResourceManager.GetString("LABOR/G(A)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABOR_G_B_() As String
        Get
            Return ResourceManager.GetString("LABOR/G(B)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABOR_G1() As String
        Get
            Return ResourceManager.GetString("LABOR/G1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABOR_الأجور() As String
        Get
            Return ResourceManager.GetString("LABOR/الأجور", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABOR1() As String
        Get
            Return ResourceManager.GetString("LABOR1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORANDCADPRICES() As String
        Get
            Return ResourceManager.GetString("LABORANDCADPRICES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOST() As String
        Get
            Return ResourceManager.GetString("LABORCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOST__GRAM() As String
        Get
            Return ResourceManager.GetString("LABORCOST /GRAM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOST__GRAM1() As String
        Get
            Return ResourceManager.GetString("LABORCOST /GRAM1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOST_GRAM() As String
        Get
            Return ResourceManager.GetString("LABORCOST/GRAM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOST_GRAM1() As String
        Get
            Return ResourceManager.GetString("LABORCOST/GRAM1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOST_GRAM2() As String
        Get
            Return ResourceManager.GetString("LABORCOST/GRAM2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOST1() As String
        Get
            Return ResourceManager.GetString("LABORCOST1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOST2() As String
        Get
            Return ResourceManager.GetString("LABORCOST2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOST3() As String
        Get
            Return ResourceManager.GetString("LABORCOST3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOSTPERGRAM() As String
        Get
            Return ResourceManager.GetString("LABORCOSTPERGRAM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOSTPRICE() As String
        Get
            Return ResourceManager.GetString("LABORCOSTPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOSTPRICEFIXED() As String
        Get
            Return ResourceManager.GetString("LABORCOSTPRICEFIXED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORCOSTPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("LABORCOSTPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORFIXED() As String
        Get
            Return ResourceManager.GetString("LABORFIXED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORSELLING() As String
        Get
            Return ResourceManager.GetString("LABORSELLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORSELLING__GRAM() As String
        Get
            Return ResourceManager.GetString("LABORSELLING /GRAM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORSELLING__GRAM1() As String
        Get
            Return ResourceManager.GetString("LABORSELLING /GRAM1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORSELLING_GRAM() As String
        Get
            Return ResourceManager.GetString("LABORSELLING/GRAM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORSELLING_GRAM1() As String
        Get
            Return ResourceManager.GetString("LABORSELLING/GRAM1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORSELLING_GRAM2() As String
        Get
            Return ResourceManager.GetString("LABORSELLING/GRAM2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORSELLINGPERGRAM() As String
        Get
            Return ResourceManager.GetString("LABORSELLINGPERGRAM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORSELLINGPRICE() As String
        Get
            Return ResourceManager.GetString("LABORSELLINGPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORSELLINGPRICEFIXED() As String
        Get
            Return ResourceManager.GetString("LABORSELLINGPRICEFIXED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORSELLINGPRICEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("LABORSELLINGPRICEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LABORVALUE_HOUR() As String
        Get
            Return ResourceManager.GetString("LABORVALUE/HOUR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LANGUAGE() As String
        Get
            Return ResourceManager.GetString("LANGUAGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LANGUAGEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("LANGUAGEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LARAVELPASSWORDENCRYPTDECRYPT() As String
        Get
            Return ResourceManager.GetString("LARAVELPASSWORDENCRYPTDECRYPT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LASERENGRAVED() As String
        Get
            Return ResourceManager.GetString("LASERENGRAVED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LAST1YEARSALES() As String
        Get
            Return ResourceManager.GetString("LAST1YEARSALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LAST3MONTHSSALES() As String
        Get
            Return ResourceManager.GetString("LAST3MONTHSSALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LAST6MONTHSSALES() As String
        Get
            Return ResourceManager.GetString("LAST6MONTHSSALES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LASTMODIFIED() As String
        Get
            Return ResourceManager.GetString("LASTMODIFIED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LASTNAME() As String
        Get
            Return ResourceManager.GetString("LASTNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LASTTRANSACTION() As String
        Get
            Return ResourceManager.GetString("LASTTRANSACTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LASTTRANSACTIONDATE() As String
        Get
            Return ResourceManager.GetString("LASTTRANSACTIONDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LATESTCODESFROMTHISCATEGORY() As String
        Get
            Return ResourceManager.GetString("LATESTCODESFROMTHISCATEGORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LAYAWAYMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("LAYAWAYMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LAYAWAYMANAGEMENTCONTROLIS() As String
        Get
            Return ResourceManager.GetString("LAYAWAYMANAGEMENTCONTROLIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LBP() As String
        Get
            Return ResourceManager.GetString("LBP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LBP__USDBUYING() As String
        Get
            Return ResourceManager.GetString("LBP >USDBUYING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LBP__USDBUYING1() As String
        Get
            Return ResourceManager.GetString("LBP >USDBUYING1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LBP__USDSELLING() As String
        Get
            Return ResourceManager.GetString("LBP >USDSELLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LBP__USDSELLING1() As String
        Get
            Return ResourceManager.GetString("LBP >USDSELLING1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LBP_USDBUYING() As String
        Get
            Return ResourceManager.GetString("LBP>USDBUYING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LBP_USDSELLING() As String
        Get
            Return ResourceManager.GetString("LBP>USDSELLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LBPRATEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("LBPRATEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LDF() As String
        Get
            Return ResourceManager.GetString("LDF", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LEAVES_YEAR() As String
        Get
            Return ResourceManager.GetString("LEAVES/YEAR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LENGTH() As String
        Get
            Return ResourceManager.GetString("LENGTH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LICENSEHASEXPIRED_FORMOREINFOCONTACTUSAT_96171024240() As String
        Get
            Return ResourceManager.GetString("LICENSEHASEXPIRED.FORMOREINFOCONTACTUSAT+96171024240", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LICENSEISNOTVALID_FORMOREINFOCONTACTUSAT_96171024240() As String
        Get
            Return ResourceManager.GetString("LICENSEISNOTVALID.FORMOREINFOCONTACTUSAT+96171024240", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LICENSESUCCESSFULLYUPDATED() As String
        Get
            Return ResourceManager.GetString("LICENSESUCCESSFULLYUPDATED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINE1() As String
        Get
            Return ResourceManager.GetString("LINE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINE2() As String
        Get
            Return ResourceManager.GetString("LINE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINE3() As String
        Get
            Return ResourceManager.GetString("LINE3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINE31() As String
        Get
            Return ResourceManager.GetString("LINE31", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINE4() As String
        Get
            Return ResourceManager.GetString("LINE4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINE41() As String
        Get
            Return ResourceManager.GetString("LINE41", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINE5() As String
        Get
            Return ResourceManager.GetString("LINE5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINE51() As String
        Get
            Return ResourceManager.GetString("LINE51", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINE6() As String
        Get
            Return ResourceManager.GetString("LINE6", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINE61() As String
        Get
            Return ResourceManager.GetString("LINE61", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINKRAPPAPORT() As String
        Get
            Return ResourceManager.GetString("LINKRAPPAPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINKRAPPAPORTPEAR() As String
        Get
            Return ResourceManager.GetString("LINKRAPPAPORTPEAR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINKRAPPAPORTROUND() As String
        Get
            Return ResourceManager.GetString("LINKRAPPAPORTROUND", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINKSUPPLIERTOCLIENTACCOUNTCONTROLIS() As String
        Get
            Return ResourceManager.GetString("LINKSUPPLIERTOCLIENTACCOUNTCONTROLIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINKSUPPLIERTOCLIENTACCOUNTS() As String
        Get
            Return ResourceManager.GetString("LINKSUPPLIERTOCLIENTACCOUNTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINKTOCLIENTACCOUNT() As String
        Get
            Return ResourceManager.GetString("LINKTOCLIENTACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINKTOEXPENSEACCOUNT() As String
        Get
            Return ResourceManager.GetString("LINKTOEXPENSEACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LINKTOSTOCK() As String
        Get
            Return ResourceManager.GetString("LINKTOSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LISTEDCATEGORIES() As String
        Get
            Return ResourceManager.GetString("LISTEDCATEGORIES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LISTNAME() As String
        Get
            Return ResourceManager.GetString("LISTNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LISTOFACCOUNTS() As String
        Get
            Return ResourceManager.GetString("LISTOFACCOUNTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LISTOFSUPPLIERS() As String
        Get
            Return ResourceManager.GetString("LISTOFSUPPLIERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LISTPRODUCTS() As String
        Get
            Return ResourceManager.GetString("LISTPRODUCTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property LISTSOFCLIENTS() As String
        Get
            Return ResourceManager.GetString("LISTSOFCLIENTS", resourceCulture)
        End Get
    End Property

End Class
