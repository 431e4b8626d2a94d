Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property ALLOYPRICE2() As String
        Get
            Return ResourceManager.GetString("ALLOYPRICE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ALLOYTYPE() As String
        Get
            Return ResourceManager.GetString("ALLOYTYPE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ALLOYTYPE1() As String
        Get
            Return ResourceManager.GetString("ALLOYTYPE1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ALLOYTYPE2() As String
        Get
            Return ResourceManager.GetString("ALLOYTYPE2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ALLOYWEIGHT() As String
        Get
            Return ResourceManager.GetString("ALLOYWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ALLOYWEIGHT1() As String
        Get
            Return ResourceManager.GetString("ALLOYWEIGHT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ALLOYWEIGHT2() As String
        Get
            Return ResourceManager.GetString("ALLOYWEIGHT2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ALLPATIENTS() As String
        Get
            Return ResourceManager.GetString("ALLPATIENTS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ALLSALESORDERSMUSTBECLOSEDBEFOREENDINGTHEDAY() As String
        Get
            Return ResourceManager.GetString("ALLSALESORDERSMUSTBECLOSEDBEFOREENDINGTHEDAY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ALLTRANSACTIONS() As String
        Get
            Return ResourceManager.GetString("ALLTRANSACTIONS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNT() As String
        Get
            Return ResourceManager.GetString("AMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNT_G_() As String
        Get
            Return ResourceManager.GetString("AMOUNT(G)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNT1() As String
        Get
            Return ResourceManager.GetString("AMOUNT1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNT2() As String
        Get
            Return ResourceManager.GetString("AMOUNT2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNT3() As String
        Get
            Return ResourceManager.GetString("AMOUNT3", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNTDOESN_TEXISTINEXISTINGBALANCE() As String
        Get
            Return ResourceManager.GetString("AMOUNTDOESN'TEXISTINEXISTINGBALANCE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNTISMANDATORY() As String
        Get
            Return ResourceManager.GetString("AMOUNTISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNTLBP() As String
        Get
            Return ResourceManager.GetString("AMOUNTLBP", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNTMONEY() As String
        Get
            Return ResourceManager.GetString("AMOUNTMONEY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNTPROVIDEDISINTHEWRONGFORMAT() As String
        Get
            Return ResourceManager.GetString("AMOUNTPROVIDEDISINTHEWRONGFORMAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNTSAREMANDATORY() As String
        Get
            Return ResourceManager.GetString("AMOUNTSAREMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNTSARERESETTO0() As String
        Get
            Return ResourceManager.GetString("AMOUNTSARERESETTO0", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNTSUCCESSFULLYADJUSTED() As String
        Get
            Return ResourceManager.GetString("AMOUNTSUCCESSFULLYADJUSTED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNTSUCCESSFULLYTRANSFERRED() As String
        Get
            Return ResourceManager.GetString("AMOUNTSUCCESSFULLYTRANSFERRED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNTTOTRANSFER() As String
        Get
            Return ResourceManager.GetString("AMOUNTTOTRANSFER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AMOUNTUSD() As String
        Get
            Return ResourceManager.GetString("AMOUNTUSD", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ANERROROCCURRED_() As String
        Get
            Return ResourceManager.GetString("ANERROROCCURRED:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ANOTHERSALESORDERISALREADYOPENFORADIFFERENTCLIENT_YOUNEEDTOCLOSEITFIRSTBEFOREPROCEEDING() As String
        Get
            Return ResourceManager.GetString("ANOTHERSALESORDERISALREADYOPENFORADIFFERENTCLIENT.YOUNEEDTOCLOSEITFIRSTBEFOREPROCEEDING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property ANYDESK() As String
        Get
            Return ResourceManager.GetString("ANYDESK", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPLICATION_LOCATION() As String
        Get
            Return ResourceManager.GetString("APPLICATION_LOCATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPLICATIONUPDATELOCATIONUPDATEDSUCCESSFULLY_() As String
        Get
            Return ResourceManager.GetString("APPLICATIONUPDATELOCATIONUPDATEDSUCCESSFULLY!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPLICATIONVERSION() As String
        Get
            Return ResourceManager.GetString("APPLICATIONVERSION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPLYCHANGES() As String
        Get
            Return ResourceManager.GetString("APPLYCHANGES", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPLYDISCOUNT() As String
        Get
            Return ResourceManager.GetString("APPLYDISCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPLYGROUPINGONAPPRAISAL() As String
        Get
            Return ResourceManager.GetString("APPLYGROUPINGONAPPRAISAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPLYGROUPINGONAPPRISALFEATUREIS() As String
        Get
            Return ResourceManager.GetString("APPLYGROUPINGONAPPRISALFEATUREIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPLYTOALLUSERS() As String
        Get
            Return ResourceManager.GetString("APPLYTOALLUSERS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPRAISAL() As String
        Get
            Return ResourceManager.GetString("APPRAISAL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPRAISAL_REMARKSALREADYEXISTS_() As String
        Get
            Return ResourceManager.GetString("APPRAISAL_REMARKSALREADYEXISTS!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPRAISAL_REMARKSCANNOTBEEMPTY() As String
        Get
            Return ResourceManager.GetString("APPRAISAL_REMARKSCANNOTBEEMPTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPRAISAL_VALUATION() As String
        Get
            Return ResourceManager.GetString("APPRAISAL/VALUATION", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPRAISAL_VALUATIONDETAILS() As String
        Get
            Return ResourceManager.GetString("APPRAISAL/VALUATIONDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPRAISAL_VALUATIONREMARKS() As String
        Get
            Return ResourceManager.GetString("APPRAISAL/VALUATIONREMARKS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPRAISALDETAILS() As String
        Get
            Return ResourceManager.GetString("APPRAISALDETAILS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPRAISALDETAILSISMANDATORY() As String
        Get
            Return ResourceManager.GetString("APPRAISALDETAILSISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPRAISALPRICE() As String
        Get
            Return ResourceManager.GetString("APPRAISALPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPRAISALREMARKS() As String
        Get
            Return ResourceManager.GetString("APPRAISALREMARKS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property APPROXIMATEWEIGHT() As String
        Get
            Return ResourceManager.GetString("APPROXIMATEWEIGHT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOADDTHEMODIFIEDDATA_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOADDTHEMODIFIEDDATA?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOADDTHEMODIFIEDQTY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOADDTHEMODIFIEDQTY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOAPPLYTHEDISCOUNTONTOTAL_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOAPPLYTHEDISCOUNTONTOTAL?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCANCELALLTHESMSINTHEGRID_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCANCELALLTHESMSINTHEGRID?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCANCELTHESELECTEDSMS_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCANCELTHESELECTEDSMS?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCASHTHEAMOUNT_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCASHTHEAMOUNT?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCASHTHEDEPOSIT_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCASHTHEDEPOSIT?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCASHTHEORDER_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCASHTHEORDER?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCHECKOUTTHESELECTEDENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCHECKOUTTHESELECTEDENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCLOSECONSIGNMENTORDER_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCLOSECONSIGNMENTORDER#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCLOSEORDER_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCLOSEORDER#", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCOMMITTOTHISCOSTPRICEDECREASEBY() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCOMMITTOTHISCOSTPRICEDECREASEBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCOMMITTOTHISCOSTPRICEINCREASEBY() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCOMMITTOTHISCOSTPRICEINCREASEBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCOMMITTOTHISSELLINGPRICEDECREASEBY() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCOMMITTOTHISSELLINGPRICEDECREASEBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCOMMITTOTHISSELLINGPRICEINCREASEBY() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCOMMITTOTHISSELLINGPRICEINCREASEBY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCOPYTHECOSTPRICESTOTHESELLINGPRICES_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCOPYTHECOSTPRICESTOTHESELLINGPRICES?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOCOPYTHECOSTPRICETOTHESELLINGPRICE_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOCOPYTHECOSTPRICETOTHESELLINGPRICE?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODEDUCTTHEMODIFIEDDATA_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODEDUCTTHEMODIFIEDDATA?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODEDUCTTHEMODIFIEDQTY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODEDUCTTHEMODIFIEDQTY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETE_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETE?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETE_1() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETE?1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETESELECTEDROW_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETESELECTEDROW?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEACCOUNTENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEACCOUNTENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEAPPRAISAL_REMARKSENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEAPPRAISAL_REMARKSENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEATTACHEDFILE_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEATTACHEDFILE?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEBANKENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEBANKENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHECATEGORYENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHECATEGORYENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHECLARITYENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHECLARITYENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHECOLLECTIONENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHECOLLECTIONENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHECOLORENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHECOLORENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHECREDIT_CARDENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHECREDIT_CARDENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEDESCRIPTIONENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEDESCRIPTIONENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEEMAILENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEEMAILENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEEMPLOYEEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEEMPLOYEEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEENTRY_1() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEENTRY?1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEENTRY_2() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEENTRY?2", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEEXPENSEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEEXPENSEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEGROUPENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEGROUPENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEINSTALMENT_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEINSTALMENT?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEITEMENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEITEMENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHELOCATIONENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHELOCATIONENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHELOSS_TYPEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHELOSS_TYPEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHENAMEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHENAMEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEORDERALONGWITHITSDETAILS_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEORDERALONGWITHITSDETAILS?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEORIGINENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEORIGINENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEPAYMENTENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEPAYMENTENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEPREFIXENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEPREFIXENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEPRODUCTALONGWITHITSDETAILS_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEPRODUCTALONGWITHITSDETAILS?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEPRODUCTENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEPRODUCTENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEQUOTEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEQUOTEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHESELECTEDENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHESELECTEDENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHESELECTEDENTRY_1() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHESELECTEDENTRY?1", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHESELECTEDPROFILE_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHESELECTEDPROFILE?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHESELECTEDTEMPLATE() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHESELECTEDTEMPLATE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHESELECTEDTRANSACTION_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHESELECTEDTRANSACTION?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHESETTINGORDER_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHESETTINGORDER?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHESHAPEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHESHAPEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHESIZEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHESIZEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHESPECIAL_ORDERALONGWITHITSDETAILS_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHESPECIAL_ORDERALONGWITHITSDETAILS?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHESTOCKENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHESTOCKENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHETYPE_STONEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHETYPE_STONEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHETYPEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHETYPEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHEWAREHOUSEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHEWAREHOUSEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHISACCOUNT_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHISACCOUNT?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHISCLIENT_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHISCLIENT?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHISRECORD_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHISRECORD?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHISSUPPLIER_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHISSUPPLIER?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTODELETETHISUSER_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTODELETETHISUSER?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOEDITTHISRECORD_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOEDITTHISRECORD?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOHIDETHISTRANSACTION_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOHIDETHISTRANSACTION?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOPRINTABARCODELABEL_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOPRINTABARCODELABEL?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOPRINTALLBARCODEINTHEGRID_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOPRINTALLBARCODEINTHEGRID?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOPRINTTHEBARCODE_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOPRINTTHEBARCODE?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOPROCEEDWITHRESETFORALLACCOUNTBETWEEN() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOPROCEEDWITHRESETFORALLACCOUNTBETWEEN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOPROCEEDWITHSENDINGTHEPENDINGSMS_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOPROCEEDWITHSENDINGTHEPENDINGSMS?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOPROCEEDWITHTHEADJUSTMENT_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOPROCEEDWITHTHEADJUSTMENT?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOPROCEEDWITHTHEDECREASEOFPERCENTAMOUNT() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOPROCEEDWITHTHEDECREASEOFPERCENTAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOPROCEEDWITHTHEIMPORT_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOPROCEEDWITHTHEIMPORT?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOPROCEEDWITHTHEINCREASEOFPERCENTAMOUNT() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOPROCEEDWITHTHEINCREASEOFPERCENTAMOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOPROCEEDWITHTHETRANSFER_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOPROCEEDWITHTHETRANSFER?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOPUSHTHESELECTEDENTRYTOSALES_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOPUSHTHESELECTEDENTRYTOSALES?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTORECEIVEALLITEMS_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTORECEIVEALLITEMS?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTORESTORETHEDELETEDWAREHOUSEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTORESTORETHEDELETEDWAREHOUSEENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTORESTORETHESELECTEDINVENTORYITEM_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTORESTORETHESELECTEDINVENTORYITEM?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTORETURNALLITEMSTOSTOCK_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTORETURNALLITEMSTOSTOCK?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTORETURNTHEITEMTOTHESUPPLIER_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTORETURNTHEITEMTOTHESUPPLIER:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTORETURNTOSTOCKTHESELECTEDENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTORETURNTOSTOCKTHESELECTEDENTRY?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOREVOKETHEINVOICEENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOREVOKETHEINVOICEENTRY:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOREVOKETHEORDER_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOREVOKETHEORDER:", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOSAVE_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOSAVE?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOSELLALLSELECTEDITEMS_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOSELLALLSELECTEDITEMS?", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property AREYOUSUREYOUWANTTOSELLTHESELECTEDENTRY_() As String
        Get
            Return ResourceManager.GetString("AREYOUSUREYOUWANTTOSELLTHESELECTEDENTRY?", resourceCulture)
        End Get
    End Property
End Class
