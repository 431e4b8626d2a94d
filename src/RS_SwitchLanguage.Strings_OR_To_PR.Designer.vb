Partial Friend Class RS_SwitchLanguage
    Inherits Object

    Friend Shared ReadOnly Property ORIGINALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("ORIGINALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORIGINALSUPPLIERNAME() As String
        Get
            Return ResourceManager.GetString("ORIGINALSUPPLIERNAME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORIGINCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("ORIGINCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ORIGNAL995COST() As String
        Get
            Return ResourceManager.GetString("ORIGNAL995COST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER() As String
        Get
            Return ResourceManager.GetString("OTHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER1() As String
        Get
            Return ResourceManager.GetString("OTHER1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER1__() As String
        Get
            Return ResourceManager.GetString("OTHER1()", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER1___() As String
        Get
            Return ResourceManager.GetString("OTHER1( )", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER1___1() As String
        Get
            Return ResourceManager.GetString("OTHER1( )1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER11() As String
        Get
            Return ResourceManager.GetString("OTHER11", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER12() As String
        Get
            Return ResourceManager.GetString("OTHER12", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER13() As String
        Get
            Return ResourceManager.GetString("OTHER13", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER2() As String
        Get
            Return ResourceManager.GetString("OTHER2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER2__() As String
        Get
            Return ResourceManager.GetString("OTHER2()", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER2___() As String
        Get
            Return ResourceManager.GetString("OTHER2( )", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER2___1() As String
        Get
            Return ResourceManager.GetString("OTHER2( )1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER21() As String
        Get
            Return ResourceManager.GetString("OTHER21", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER22() As String
        Get
            Return ResourceManager.GetString("OTHER22", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER23() As String
        Get
            Return ResourceManager.GetString("OTHER23", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER3() As String
        Get
            Return ResourceManager.GetString("OTHER3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER4() As String
        Get
            Return ResourceManager.GetString("OTHER4", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER5() As String
        Get
            Return ResourceManager.GetString("OTHER5", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER6() As String
        Get
            Return ResourceManager.GetString("OTHER6", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHER7() As String
        Get
            Return ResourceManager.GetString("OTHER7", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERACCOUNTS() As String
        Get
            Return ResourceManager.GetString("OTHERACCOUNTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERCONTACTS() As String
        Get
            Return ResourceManager.GetString("OTHERCONTACTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERCOSTPERPC() As String
        Get
            Return ResourceManager.GetString("OTHERCOSTPERPC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERCOSTPRICE() As String
        Get
            Return ResourceManager.GetString("OTHERCOSTPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERDEDUCTIONS() As String
        Get
            Return ResourceManager.GetString("OTHERDEDUCTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERDETAILS() As String
        Get
            Return ResourceManager.GetString("OTHERDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERDIAMONDS() As String
        Get
            Return ResourceManager.GetString("OTHERDIAMONDS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHEREARNINGS() As String
        Get
            Return ResourceManager.GetString("OTHEREARNINGS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHEREXPENSES() As String
        Get
            Return ResourceManager.GetString("OTHEREXPENSES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERITEM() As String
        Get
            Return ResourceManager.GetString("OTHERITEM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERJOBS_SERVICES() As String
        Get
            Return ResourceManager.GetString("OTHERJOBS&SERVICES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHEROPERATIONS() As String
        Get
            Return ResourceManager.GetString("OTHEROPERATIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERREMARKS() As String
        Get
            Return ResourceManager.GetString("OTHERREMARKS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERSTOCK() As String
        Get
            Return ResourceManager.GetString("OTHERSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERSTOCKCOSTLABEL() As String
        Get
            Return ResourceManager.GetString("OTHERSTOCKCOSTLABEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERSTOCKCOSTLABEL1() As String
        Get
            Return ResourceManager.GetString("OTHERSTOCKCOSTLABEL1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTHERSTOCKCOSTPRICE() As String
        Get
            Return ResourceManager.GetString("OTHERSTOCKCOSTPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTP() As String
        Get
            Return ResourceManager.GetString("OTP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTP1() As String
        Get
            Return ResourceManager.GetString("OTP1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OTP2() As String
        Get
            Return ResourceManager.GetString("OTP2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OUNCE1() As String
        Get
            Return ResourceManager.GetString("OUNCE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OUNCE2() As String
        Get
            Return ResourceManager.GetString("OUNCE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OUNCEPRICE() As String
        Get
            Return ResourceManager.GetString("OUNCEPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OUT() As String
        Get
            Return ResourceManager.GetString("OUT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OUTASPIECE() As String
        Get
            Return ResourceManager.GetString("OUTASPIECE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OUTFROMSTOCK() As String
        Get
            Return ResourceManager.GetString("OUTFROMSTOCK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OUTKASERMONEY() As String
        Get
            Return ResourceManager.GetString("OUTKASERMONEY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OUTKASERMONEY1() As String
        Get
            Return ResourceManager.GetString("OUTKASERMONEY1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OUTKASERMONEY2() As String
        Get
            Return ResourceManager.GetString("OUTKASERMONEY2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERALLCOST() As String
        Get
            Return ResourceManager.GetString("OVERALLCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERALLCOST1() As String
        Get
            Return ResourceManager.GetString("OVERALLCOST1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERALLCOST2() As String
        Get
            Return ResourceManager.GetString("OVERALLCOST2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERALLCOST3() As String
        Get
            Return ResourceManager.GetString("OVERALLCOST3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERALLSELL() As String
        Get
            Return ResourceManager.GetString("OVERALLSELL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERALLSELLING() As String
        Get
            Return ResourceManager.GetString("OVERALLSELLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERRIDE_EXCHANGE_RATE() As String
        Get
            Return ResourceManager.GetString("OVERRIDE_EXCHANGE_RATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERRIDESALESPRICEPERGRAMPURITYVALUEHASBEENUPDATED_() As String
        Get
            Return ResourceManager.GetString("OVERRIDESALESPRICEPERGRAMPURITYVALUEHASBEENUPDATED!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERRIDESALESPRICEPERGRAMPURITYVALUEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("OVERRIDESALESPRICEPERGRAMPURITYVALUEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERRIDESELLINGPRICEPERGRAMATSALESTIME() As String
        Get
            Return ResourceManager.GetString("OVERRIDESELLINGPRICEPERGRAMATSALESTIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERRIDETOTALCOST() As String
        Get
            Return ResourceManager.GetString("OVERRIDETOTALCOST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERRIDETOTALSELLING() As String
        Get
            Return ResourceManager.GetString("OVERRIDETOTALSELLING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERTIME() As String
        Get
            Return ResourceManager.GetString("OVERTIME", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERTIME_HOUR() As String
        Get
            Return ResourceManager.GetString("OVERTIME/HOUR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OVERTIMERATE_HOUR() As String
        Get
            Return ResourceManager.GetString("OVERTIMERATE/HOUR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property OWNMATERIAL() As String
        Get
            Return ResourceManager.GetString("OWNMATERIAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property P__L() As String
        Get
            Return ResourceManager.GetString("P&&L", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property P_RINT() As String
        Get
            Return ResourceManager.GetString("P&RINT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PACKAGECOLOR() As String
        Get
            Return ResourceManager.GetString("PACKAGECOLOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PACKAGECOLORISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PACKAGECOLORISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAIDAMOUNT() As String
        Get
            Return ResourceManager.GetString("PAIDAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAIDAMOUNT_() As String
        Get
            Return ResourceManager.GetString("PAIDAMOUNT:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAIDAMOUNT_1() As String
        Get
            Return ResourceManager.GetString("PAIDAMOUNT:1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAIDAMOUNT_2() As String
        Get
            Return ResourceManager.GetString("PAIDAMOUNT:2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAIDAMOUNT1() As String
        Get
            Return ResourceManager.GetString("PAIDAMOUNT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAIDAMOUNT2() As String
        Get
            Return ResourceManager.GetString("PAIDAMOUNT2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PANDLREPORT() As String
        Get
            Return ResourceManager.GetString("PANDLREPORT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PANEL1() As String
        Get
            Return ResourceManager.GetString("PANEL1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PANEL2() As String
        Get
            Return ResourceManager.GetString("PANEL2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PARCEL_GEMSBARCODE() As String
        Get
            Return ResourceManager.GetString("PARCEL/GEMSBARCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PARCEL_GEMSBARCODE1() As String
        Get
            Return ResourceManager.GetString("PARCEL/GEMSBARCODE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PARCEL_GEMSBARCODE2() As String
        Get
            Return ResourceManager.GetString("PARCEL/GEMSBARCODE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PARCELITEMS() As String
        Get
            Return ResourceManager.GetString("PARCELITEMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PARITY() As String
        Get
            Return ResourceManager.GetString("PARITY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PASSWORD() As String
        Get
            Return ResourceManager.GetString("PASSWORD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PASSWORDCHANGE() As String
        Get
            Return ResourceManager.GetString("PASSWORDCHANGE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PASSWORDCHANGEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("PASSWORDCHANGEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PASSWORDSUCCESFULLYCHANGED_() As String
        Get
            Return ResourceManager.GetString("PASSWORDSUCCESFULLYCHANGED!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYABLES() As String
        Get
            Return ResourceManager.GetString("PAYABLES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYFROMBANKACCOUNT() As String
        Get
            Return ResourceManager.GetString("PAYFROMBANKACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYFROMCASHIER() As String
        Get
            Return ResourceManager.GetString("PAYFROMCASHIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYFROMSAFE() As String
        Get
            Return ResourceManager.GetString("PAYFROMSAFE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENT_() As String
        Get
            Return ResourceManager.GetString("PAYMENT#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENT_1() As String
        Get
            Return ResourceManager.GetString("PAYMENT#1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENTAMOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PAYMENTAMOUNTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENTDATE() As String
        Get
            Return ResourceManager.GetString("PAYMENTDATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENTMETHOD() As String
        Get
            Return ResourceManager.GetString("PAYMENTMETHOD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENTMETHODISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PAYMENTMETHODISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENTREMINDERS_() As String
        Get
            Return ResourceManager.GetString("PAYMENTREMINDERS:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENTREMINDERSPROCESSING() As String
        Get
            Return ResourceManager.GetString("PAYMENTREMINDERSPROCESSING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENTSOURCE() As String
        Get
            Return ResourceManager.GetString("PAYMENTSOURCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENTSOURCEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PAYMENTSOURCEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENTTYPEISMISSING() As String
        Get
            Return ResourceManager.GetString("PAYMENTTYPEISMISSING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENTVOUCHER() As String
        Get
            Return ResourceManager.GetString("PAYMENTVOUCHER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYMENTVOUCHERS() As String
        Get
            Return ResourceManager.GetString("PAYMENTVOUCHERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYROLL() As String
        Get
            Return ResourceManager.GetString("PAYROLL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYROLL_MODULE() As String
        Get
            Return ResourceManager.GetString("PAYROLL_MODULE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYROLLGENERATEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("PAYROLLGENERATEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYROLLRETRIEVALFAILED_CLOSETHEPAGEANDTRYAGAIN() As String
        Get
            Return ResourceManager.GetString("PAYROLLRETRIEVALFAILED;CLOSETHEPAGEANDTRYAGAIN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PAYROLLTRANSACTIONTYPE() As String
        Get
            Return ResourceManager.GetString("PAYROLLTRANSACTIONTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PC_DRIVE() As String
        Get
            Return ResourceManager.GetString("PC_DRIVE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PEARL__() As String
        Get
            Return ResourceManager.GetString("PEARL()", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PEARL___() As String
        Get
            Return ResourceManager.GetString("PEARL( )", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PEARL___1() As String
        Get
            Return ResourceManager.GetString("PEARL( )1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PENDINGINSTALMENTORDERS() As String
        Get
            Return ResourceManager.GetString("PENDINGINSTALMENTORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PENDINGITEMSONLY() As String
        Get
            Return ResourceManager.GetString("PENDINGITEMSONLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PENDINGJOBS() As String
        Get
            Return ResourceManager.GetString("PENDINGJOBS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PENDINGMANUFACTURINGORDERS() As String
        Get
            Return ResourceManager.GetString("PENDINGMANUFACTURINGORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PENDINGORDERS() As String
        Get
            Return ResourceManager.GetString("PENDINGORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PENDINGORDERS1() As String
        Get
            Return ResourceManager.GetString("PENDINGORDERS1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PENDINGPRODUCTIONORDERS() As String
        Get
            Return ResourceManager.GetString("PENDINGPRODUCTIONORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PENDINGREMINDERS() As String
        Get
            Return ResourceManager.GetString("PENDINGREMINDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PENDINGREMODELORDERS() As String
        Get
            Return ResourceManager.GetString("PENDINGREMODELORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PENDINGSMS_() As String
        Get
            Return ResourceManager.GetString("PENDINGSMS:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PENDINGSPECIALORDERS() As String
        Get
            Return ResourceManager.GetString("PENDINGSPECIALORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PERCENTAGEVALUEISMANDATORY_() As String
        Get
            Return ResourceManager.GetString("PERCENTAGEVALUEISMANDATORY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PERCENTAMOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PERCENTAMOUNTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PERIOD() As String
        Get
            Return ResourceManager.GetString("PERIOD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PERPC() As String
        Get
            Return ResourceManager.GetString("PERPC", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PHONE_PERSONAL_() As String
        Get
            Return ResourceManager.GetString("PHONE(PERSONAL)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PHONEISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PHONEISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PHONENUMBER() As String
        Get
            Return ResourceManager.GetString("PHONENUMBER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PICKUP() As String
        Get
            Return ResourceManager.GetString("PICKUP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PICKUPSMS() As String
        Get
            Return ResourceManager.GetString("PICKUPSMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLATINUM() As String
        Get
            Return ResourceManager.GetString("PLATINUM", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLATINUM1() As String
        Get
            Return ResourceManager.GetString("PLATINUM1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLATINUMOUNCEPRICE() As String
        Get
            Return ResourceManager.GetString("PLATINUMOUNCEPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLATINUMPRICESAREMANDATORY() As String
        Get
            Return ResourceManager.GetString("PLATINUMPRICESAREMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASECLOSETHEAPPRAISAL_VALUATIONFORMFIRST() As String
        Get
            Return ResourceManager.GetString("PLEASECLOSETHEAPPRAISAL/VALUATIONFORMFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASECLOSETHEAPPRAISALORDERFIRST() As String
        Get
            Return ResourceManager.GetString("PLEASECLOSETHEAPPRAISALORDERFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASECLOSETHECLIENTRECEIPTVOUCHERFIRST() As String
        Get
            Return ResourceManager.GetString("PLEASECLOSETHECLIENTRECEIPTVOUCHERFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASECLOSETHEGOLDDETAILSFIRST() As String
        Get
            Return ResourceManager.GetString("PLEASECLOSETHEGOLDDETAILSFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASECLOSETHELOOKUPFORMFORMFIRST() As String
        Get
            Return ResourceManager.GetString("PLEASECLOSETHELOOKUPFORMFORMFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASECLOSETHEPRODUCTIONORDERFIRST() As String
        Get
            Return ResourceManager.GetString("PLEASECLOSETHEPRODUCTIONORDERFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASECLOSETHEPURCHASEORDERFIRST() As String
        Get
            Return ResourceManager.GetString("PLEASECLOSETHEPURCHASEORDERFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASECLOSETHESALESORDERFIRST() As String
        Get
            Return ResourceManager.GetString("PLEASECLOSETHESALESORDERFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASECLOSETHESALESSIMULATIONFORMFIRST() As String
        Get
            Return ResourceManager.GetString("PLEASECLOSETHESALESSIMULATIONFORMFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASECLOSETHESTONEDETAILS_OTHERDETAILSFIRST() As String
        Get
            Return ResourceManager.GetString("PLEASECLOSETHESTONEDETAILS/OTHERDETAILSFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASECONTACTMANAGER() As String
        Get
            Return ResourceManager.GetString("PLEASECONTACTMANAGER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASESELECTAPROFILEFROMLISTFIRST() As String
        Get
            Return ResourceManager.GetString("PLEASESELECTAPROFILEFROMLISTFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PLEASEWAITWHILETHEDOCUMENTISPROCESSING_() As String
        Get
            Return ResourceManager.GetString("PLEASEWAITWHILETHEDOCUMENTISPROCESSING.", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PMTREMINDERS() As String
        Get
            Return ResourceManager.GetString("PMTREMINDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PO_() As String
        Get
            Return ResourceManager.GetString("PO#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PO_COST_TO_SUPPLIER() As String
        Get
            Return ResourceManager.GetString("PO_COST_TO_SUPPLIER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PO_DIRECTORY() As String
        Get
            Return ResourceManager.GetString("PO_DIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PODATE() As String
        Get
            Return ResourceManager.GetString("PODATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POFINISHEDWEIGHT() As String
        Get
            Return ResourceManager.GetString("POFINISHEDWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POLISH() As String
        Get
            Return ResourceManager.GetString("POLISH", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POLISH_MODULE() As String
        Get
            Return ResourceManager.GetString("POLISH_MODULE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POLISH1() As String
        Get
            Return ResourceManager.GetString("POLISH1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POLISH2() As String
        Get
            Return ResourceManager.GetString("POLISH2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POLISH3() As String
        Get
            Return ResourceManager.GetString("POLISH3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POLISHIMAGEDIRECTORY() As String
        Get
            Return ResourceManager.GetString("POLISHIMAGEDIRECTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POLISHLABEL() As String
        Get
            Return ResourceManager.GetString("POLISHLABEL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POLISHMANAGEMENT() As String
        Get
            Return ResourceManager.GetString("POLISHMANAGEMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POLISHPENDINGORDERS() As String
        Get
            Return ResourceManager.GetString("POLISHPENDINGORDERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POLISHSMS() As String
        Get
            Return ResourceManager.GetString("POLISHSMS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POPENDINGWEIGHT() As String
        Get
            Return ResourceManager.GetString("POPENDINGWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POSTCODE() As String
        Get
            Return ResourceManager.GetString("POSTCODE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POSTEDSUCCESSFULLY() As String
        Get
            Return ResourceManager.GetString("POSTEDSUCCESSFULLY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POSTIT_() As String
        Get
            Return ResourceManager.GetString("POSTIT!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POSTSTATUS() As String
        Get
            Return ResourceManager.GetString("POSTSTATUS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POSTSTATUSONLINE() As String
        Get
            Return ResourceManager.GetString("POSTSTATUSONLINE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property POSTTOSHOPIFY() As String
        Get
            Return ResourceManager.GetString("POSTTOSHOPIFY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRECIOUSSTONES() As String
        Get
            Return ResourceManager.GetString("PRECIOUSSTONES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIX() As String
        Get
            Return ResourceManager.GetString("PREFIX", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIX1() As String
        Get
            Return ResourceManager.GetString("PREFIX1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIX1ISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PREFIX1ISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIX2() As String
        Get
            Return ResourceManager.GetString("PREFIX2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIX2ISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PREFIX2ISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIX3() As String
        Get
            Return ResourceManager.GetString("PREFIX3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIX3ISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PREFIX3ISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIXALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("PREFIXALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIXCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("PREFIXCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIXDIAMOND() As String
        Get
            Return ResourceManager.GetString("PREFIXDIAMOND", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIXGOLD() As String
        Get
            Return ResourceManager.GetString("PREFIXGOLD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIXISMANDATORY() As String
        Get
            Return ResourceManager.GetString("PREFIXISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PREFIXPRODUCTION() As String
        Get
            Return ResourceManager.GetString("PREFIXPRODUCTION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRESSONLOUPETOSELECTACCOUNT() As String
        Get
            Return ResourceManager.GetString("PRESSONLOUPETOSELECTACCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRESSONLOUPETOSELECTCLIENT() As String
        Get
            Return ResourceManager.GetString("PRESSONLOUPETOSELECTCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRESSONTHELOUPETOSELECTCLIENT() As String
        Get
            Return ResourceManager.GetString("PRESSONTHELOUPETOSELECTCLIENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRESSYOURFINGERAGAINSTTHESENSOR() As String
        Get
            Return ResourceManager.GetString("PRESSYOURFINGERAGAINSTTHESENSOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRESSYOURFINGERAGAINSTYOURFINGERPRINTSENSOR() As String
        Get
            Return ResourceManager.GetString("PRESSYOURFINGERAGAINSTYOURFINGERPRINTSENSOR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE() As String
        Get
            Return ResourceManager.GetString("PRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE__() As String
        Get
            Return ResourceManager.GetString("PRICE()", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE___() As String
        Get
            Return ResourceManager.GetString("PRICE( )", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE___1() As String
        Get
            Return ResourceManager.GetString("PRICE( )1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE_CT() As String
        Get
            Return ResourceManager.GetString("PRICE/CT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE_CT__() As String
        Get
            Return ResourceManager.GetString("PRICE/CT()", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE_CT___() As String
        Get
            Return ResourceManager.GetString("PRICE/CT( )", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE_CT___1() As String
        Get
            Return ResourceManager.GetString("PRICE/CT( )1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE_CT1() As String
        Get
            Return ResourceManager.GetString("PRICE/CT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE_CT2() As String
        Get
            Return ResourceManager.GetString("PRICE/CT2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE_G() As String
        Get
            Return ResourceManager.GetString("PRICE/G", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE_STN() As String
        Get
            Return ResourceManager.GetString("PRICE/STN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property PRICE1() As String
        Get
            Return ResourceManager.GetString("PRICE1", resourceCulture)
        End Get
    End Property
End Class
