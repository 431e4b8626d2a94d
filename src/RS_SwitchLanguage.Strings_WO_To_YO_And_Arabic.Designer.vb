Imports System

Partial Friend Class RS_SwitchLanguage

    Friend Shared ReadOnly Property WORKERSELECTIONISMANDATORY() As String
        Get
            Return ResourceManager.GetString("WORKERSELECTIONISMANDATORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WRONGDESCRIPTIONPROVIDE() As String
        Get
            Return ResourceManager.GetString("WRONGDESCRIPTIONPROVIDE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WRONGDESCRIPTIONPROVIDED_STOCKANDEMPLOYEESTATEMENTWILLNOTBEUPDATED() As String
        Get
            Return ResourceManager.GetString("WRONGDESCRIPTIONPROVIDED,STOCKANDEMPLOYEESTATEMENTWILLNOTBEUPDATED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WRONGMOBILEFORMAT() As String
        Get
            Return ResourceManager.GetString("WRONGMOBILEFORMAT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WSFINALSELLINGPRICE() As String
        Get
            Return ResourceManager.GetString("WSFINALSELLINGPRICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WSMARGINPROFIT_() As String
        Get
            Return ResourceManager.GetString("WSMARGINPROFIT%", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WT_DERIVED_() As String
        Get
            Return ResourceManager.GetString("WT(DERIVED)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WTAFTER() As String
        Get
            Return ResourceManager.GetString("WTAFTER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WTBEFORE() As String
        Get
            Return ResourceManager.GetString("WTBEFORE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property WTSTONES_CT_() As String
        Get
            Return ResourceManager.GetString("WTSTONES(CT)", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property XAXIS() As String
        Get
            Return ResourceManager.GetString("XAXIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YAXIS() As String
        Get
            Return ResourceManager.GetString("YAXIS", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YEAR() As String
        Get
            Return ResourceManager.GetString("YEAR", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUAREALREADYVIEWINGTHEFIRSTITEMINTHEINVENTORY() As String
        Get
            Return ResourceManager.GetString("YOUAREALREADYVIEWINGTHEFIRSTITEMINTHEINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUARESELLINGTHEITEMUNDERCOST_CONTACTYOURMANAGER_() As String
        Get
            Return ResourceManager.GetString("YOUARESELLINGTHEITEMUNDERCOST,CONTACTYOURMANAGER!", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUCAN_TCLOSEANDEMPTYCONSIGNMENT() As String
        Get
            Return ResourceManager.GetString("YOUCAN'TCLOSEANDEMPTYCONSIGNMENT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUCAN_TCLOSEANDEMPTYINVOICE() As String
        Get
            Return ResourceManager.GetString("YOUCAN'TCLOSEANDEMPTYINVOICE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUCAN_TREVOKEANITEMWITH0QTY() As String
        Get
            Return ResourceManager.GetString("YOUCAN'TREVOKEANITEMWITH0QTY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUCAN_TSAVEIFNOITEMSWEREADDED() As String
        Get
            Return ResourceManager.GetString("YOUCAN'TSAVEIFNOITEMSWEREADDED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUCANADDANEWSERVICEWHENTHELASTONEISSTILLPENDING() As String
        Get
            Return ResourceManager.GetString("YOUCANADDANEWSERVICEWHENTHELASTONEISSTILLPENDING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUDONOTHAVEENOUGHQTYTORETURN() As String
        Get
            Return ResourceManager.GetString("YOUDONOTHAVEENOUGHQTYTORETURN", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUDONOTHAVEENOUGHQTYTOSELL() As String
        Get
            Return ResourceManager.GetString("YOUDONOTHAVEENOUGHQTYTOSELL", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUHAVECROSSEDTHEALLOWEDDISCOUNT() As String
        Get
            Return ResourceManager.GetString("YOUHAVECROSSEDTHEALLOWEDDISCOUNT", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUHAVECROSSEDTHEALLOWEDDISCOUNT_() As String
        Get
            Return ResourceManager.GetString("YOUHAVECROSSEDTHEALLOWEDDISCOUNT%", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUHAVEN_TADDEDANYNEWORDER() As String
        Get
            Return ResourceManager.GetString("YOUHAVEN'TADDEDANYNEWORDER", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUNEEDTOSAVEBEFORECLOSING() As String
        Get
            Return ResourceManager.GetString("YOUNEEDTOSAVEBEFORECLOSING", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUNEEDTOSAVEBEFOREYOUCLOSE() As String
        Get
            Return ResourceManager.GetString("YOUNEEDTOSAVEBEFOREYOUCLOSE", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUNEEDTOSAVETHECLIENTFIRST() As String
        Get
            Return ResourceManager.GetString("YOUNEEDTOSAVETHECLIENTFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUNEEDTOSAVETHEORDERFIRSTASYOUHAVEIMPORTEDGEMSFROMINVENTORY() As String
        Get
            Return ResourceManager.GetString("YOUNEEDTOSAVETHEORDERFIRSTASYOUHAVEIMPORTEDGEMSFROMINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUNEEDTOSAVETHEORDERFIRSTASYOUHAVEIMPORTEDGOLDFROMINVENTORY() As String
        Get
            Return ResourceManager.GetString("YOUNEEDTOSAVETHEORDERFIRSTASYOUHAVEIMPORTEDGOLDFROMINVENTORY", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUNEEDTOSAVETHESUPPLIERFIRST() As String
        Get
            Return ResourceManager.GetString("YOUNEEDTOSAVETHESUPPLIERFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUNEEDTOSAVETHEUSER_EMPLOYEEFIRST() As String
        Get
            Return ResourceManager.GetString("YOUNEEDTOSAVETHEUSER/EMPLOYEEFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUNEEDTOSAVEYOURCLIENTFIRST() As String
        Get
            Return ResourceManager.GetString("YOUNEEDTOSAVEYOURCLIENTFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUNEEDTOSAVEYOURSUPPLIERFIRST() As String
        Get
            Return ResourceManager.GetString("YOUNEEDTOSAVEYOURSUPPLIERFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUNEEDTOSELECTANITEMFIRST() As String
        Get
            Return ResourceManager.GetString("YOUNEEDTOSELECTANITEMFIRST", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOURLICENSEWILLEXPIREON() As String
        Get
            Return ResourceManager.GetString("YOURLICENSEWILLEXPIREON", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property YOUSHOULDALTEASTHAVEONEPRODUCTIDFILLED() As String
        Get
            Return ResourceManager.GetString("YOUSHOULDALTEASTHAVEONEPRODUCTIDFILLED", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property السعر() As String
        Get
            Return ResourceManager.GetString("السعر", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property المبلغالمدفوع() As String
        Get
            Return ResourceManager.GetString("المبلغالمدفوع", resourceCulture)
        End Get
    End Property

End Class
