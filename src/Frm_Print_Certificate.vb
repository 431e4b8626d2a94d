' Shows an item certificate in a Crystal Reports viewer, exports it as a PDF file, and can then
' email that file or open the folder that holds it. On load the form reads the certificate rows
' for Frm_Main.Counter into one DataView. A long If chain then picks one report layout from the
' business name, the card flag, the receiver and the layout settings, gives that layout the view,
' and puts it in the viewer. Export_To_PDF runs two chains that mirror the load dispatch: the
' first sets PDF disk options on the chosen report and the second calls Export on it. For any
' given settings, all four chains have to pick the same report object. The opener must set the
' public fields before the form loads, and exporting depends on Load having already bound the
' data.
Imports System.Data.SqlClient
Imports System.Configuration
Imports Microsoft.Reporting
Imports Microsoft.Reporting.WinForms
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
''' <summary>
''' Keeps one instance of every certificate layout as a field, so the viewer, the export options and
''' the Export call all work on the same object that received the data source in Load.
''' </summary>
Public Class Frm_Print_Certificate
    ''' <summary>
    ''' Filled once in Load and handed to whichever layout is chosen. Exporting reuses that bound
    ''' report, so the database is queried only when the form loads.
    ''' </summary>
    Dim objDataView As Data.DataView
    ''' <summary>
    ''' The default layout, used when no card, business, template or receiver rule matches first.
    ''' </summary>
    Dim objXrpFilter As New CR_Certificate1
    ''' <summary>
    ''' The newer production layout, chosen when receiver is "Production". The older one near the
    ''' end of the field list is chosen instead when Frm_Main.Certificate_No_Layout is "1".
    ''' </summary>
    Dim objXrpFilter_Production As New CR_Certificate_Production_New
    ''' <summary>
    ''' The newer Diamond PO layout, chosen when receiver is "Diamond PO". The older one at the end
    ''' of the field list is chosen instead when Certificate_No_Layout is "1".
    ''' </summary>
    Dim objXrpFilter_Diamond_PO As New CR_Certificate_Diamond_PO_New
    Dim objXrpFilter_BlackBox As New CR_Certificate_BlackBox
    Dim objXrpFilter_Ace As New CR_Certificate_Ace
    Dim objXrpFilter_dilusso As New CR_Certificate_Di_Ixdadex
    ''' <summary>
    ''' The production variant for one business. For that business it replaces the generic
    ''' production layouts, because that business's branch comes before the receiver checks.
    ''' </summary>
    Dim objXrpFilter_dilusso_prd As New CR_Certificate_Di_Ixdadex_Production
    ''' <summary>
    ''' One of three business-specific card layouts. Each is checked before any other branch when
    ''' Print_On_Card is "1".
    ''' </summary>
    Dim objXrpFilter_Card_dilusso As New CR_Certificate_Card_Dilusso
    ''' <summary>
    ''' The generic card layout, used in card mode by every business that has no card layout of its
    ''' own, except the business whose layout depends on the login name.
    ''' </summary>
    Dim objXrpFilter_card As New CR_Certificate_Card
    Dim objXrpFilter_card_Obrotro_Zenviro As New CR_Certificate_Card_Obrotro_Zenviro
    Dim objXrpFilter_Joya As New CR_Certificate_Joya
    Dim objXrpFilter_Zenririx As New CR_Certificate_Zenririx
    Dim objXrpFilter_Vita As New CR_Certificate_Vita
    Dim objXrpFilter_Hani_Belnolix As New CR_Certificate_Hani_Belnolix
    Dim objXrpFilter_Card_Hani_Belnolix As New CR_Certificate_Card_Hani_Belnolix
    Dim objXrpFilter_Jewels_In_Paradise As New CR_Certificate_Jewels_In_Paradise
    Dim objXrpFilter_Albetec_Jewellery As New CR_Certificate_Albetec
    Dim objXrpFilter_Minovia_Design As New CR_Certificate_Minovia_Design
    Dim objXrpFilter_Callelio_Bijoux As New CR_Certificate_Callelio
    Dim objXrpFilter_Ralledor As New CR_Certificate_Ralledor
    Dim objXrpFilter_Selvibex As New CR_Certificate_Selvibex_Jewelry2
    Dim objXrpFilter_Valtelix As New CR_Certificate_TorleTix
    Dim objXrpFilter_Torretra As New CR_Certificate_Torretra_Jewelry
    Dim objXrpFilter_NorriLix As New CR_Certificate_NorriLix
    Dim objXrpFilter_Raldanor_Obnerio As New CR_Certificate_Raldanor_Obnerio
    Dim objXrpFilter_Artemis_Luxury As New CR_Certificate_Artemis_Luxury
    Dim objXrpFilter_Obdevia As New CR_Certificate_Obdevia
    Dim objXrpFilter_Eastern_Lapidary As New CR_Certificate_Eastern_Lapidary
    Dim objXrpFilter_Marie_Bellaro As New CR_Certificate_Marie_Bellaro
    Dim objXrpFilter_GalleTro As New CR_Certificate_GalleTro_2
    Dim objXrpFilter_TalnoNex As New CR_Certiticate_TALNONEX2
    Dim objXrpFilter_Obrotro_Zenviro As New CR_Certificate_Obrotro_Zenviro
    Dim objXrpFilter_Pelvaria As New CR_Certificate_Pelvaria
    Dim objXrpFilter_Fenleria_Quavavel As New CR_Certificate_Fenleria_quavavel
    Dim objXrpFilter_Dratetro_Torrabex As New CR_Certificate_Dratetro_Torrabex
    Dim objXrpFilter_Dorteria As New CR_Certificate_Dorteria
    Dim objXrpFilter_CrownJewellers As New CR_Certificate_Crown_Jewellers
    Dim objXrpFilter_DalmenixJewellery As New CR_Certificate_Dalmenix_Jewellery
    Dim objXrpFilter_Teltalin As New CR_Certificate_Teltalin_Jewelry
    Dim objXrpFilter_Lanrira As New CR_Certificate_Lanrira_Appraisal_1
    Dim objXrpFilter_Lanrira2 As New CR_Certificate_Lanrira_Appraisal_2
    Dim objXrpFilter_Telnolio As New CR_Certificate_Telnolio
    Dim objXrpFilter_prestige As New CR_Certificate_Prestige
    Dim objXrpFilter_drameza As New CR_Certificate_Drameza
    Dim objXrpFilter_Cavalier_Jewelry As New CR_Certificate_Cavalier
    Dim objXrpFilter_VELTENIX As New CR_Certificate_VELTENIX
    Dim objXrpFilter_WonderLand As New CR_Certificate_WonderLand
    Dim objXrpFilter_Solletix As New CR_Certificate_Solletix
    Dim objXrpFilter_Renvania_Ixrora As New CR_Certificate_Renvania_Ixrora
    Dim objXrpFilter_DRARIZO As New CR_Certificate_DRARIZO
    Dim objXrpFilter_NordeTec As New CR_Certificate_NordeTec
    ''' <summary>
    ''' The older production layout. It is picked over the newer one only when
    ''' Frm_Main.Certificate_No_Layout is exactly "1".
    ''' </summary>
    Dim objXrpFilter_Production_OLD As New CR_Certificate_Production
    Dim objXrpFilter_Diamond_PO_OLD As New CR_Certificate_Diamonds_PO

    ''' <summary>
    ''' Built in Load from the first appSettings entry. The data adapter opens and closes it around
    ''' Fill, so the form does not keep it open.
    ''' </summary>
    Dim con As SqlConnection
    ''' <summary>
    ''' Compared with "Production" and "Diamond PO". Any other value, Nothing included, leaves the
    ''' default layout, and only when no business or template branch matched earlier.
    ''' </summary>
    Public receiver As String
    ''' <summary>
    ''' Rebuilt by every Export_To_PDF call as the directory plus a generated file name.
    ''' B_Email_Click reads it afterwards to find the file to attach.
    ''' </summary>
    Public file_name_dir As String
    ''' <summary>
    ''' Most checks turn on card mode only for the exact string "1". The login-dependent business's
    ''' check trims the value first, so " 1" counts as card mode for that business alone.
    ''' </summary>
    Public Print_On_Card As String
    ''' <summary>The recipient of Send by Email and the number that names the exported file, handed by the opener.</summary>
    Public Email, InvoiceID As String

    ''' <summary>
    ''' Every layout decision is made here once, from receiver, Print_On_Card and the Frm_Main
    ''' settings. Those must be set before the form is shown, and the chosen report keeps its data
    ''' for the rest of the form's life.
    ''' </summary>
    Private Sub Frm_Print_Certificate_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Get(0) takes the first key of the appSettings section by position, so reordering that
        ' section changes which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim da As New SqlDataAdapter
        Dim TPTadapter As New SqlDataAdapter

        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        ' Display is listed with no join condition, so each certificate row for the counter is
        ' paired with every Display row and the reports see columns from both tables. Rows come
        ' back with the highest id first.
        da.SelectCommand.CommandText = "select * from Z_Certificate Z ,Display 
            Where Z.Counter=@Counter order by id desc"
        ' Concatenating "" turns a Nothing counter into an empty string, so the parameter always
        ' has a value. A counter of 42 is sent as the string "42".
        da.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        Dim dsitm As New DataSet2
        ' Fill opens the closed connection, runs the query and closes it again. The rows go into
        ' the typed dataset's Certificate_DT table, which the layouts are bound to.
        da.Fill(dsitm, "Certificate_DT")


        ' When the counter matches no rows, the view is still valid but empty, and the chosen
        ' report renders without data rather than failing here.
        objDataView = New DataView(dsitm.Tables("Certificate_DT"))

        ' The first match wins, in this order: the three business-specific card layouts; then the
        ' login-dependent business in either mode; then the generic card layout; then one branch
        ' per business; then the Ace template; then the receiver layouts; and finally the default.
        ' A new layout must be added here, to the ReportSource chain, and to both Export_To_PDF
        ' chains.
        If Print_On_Card = "1" And Frm_Main.Business_Name = "HaniBelnolix" Then

            ' Because this card branch comes first, the same business's non-card branch further
            ' down is reached only when Print_On_Card is not "1".
            objXrpFilter_Card_Hani_Belnolix.SetDataSource(objDataView)

        ElseIf Print_On_Card = "1" And Frm_Main.Business_Name = "dilusso" Then

            objXrpFilter_Card_dilusso.SetDataSource(objDataView)

        ElseIf Print_On_Card = "1" And Frm_Main.Business_Name = "Obrotro Zenviro" Then

            objXrpFilter_card_Obrotro_Zenviro.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Lanrira Jewellery" Then
            Try
                ' VB's And evaluates both sides, so Print_On_Card.Trim runs even when the login
                ' name differs. If Print_On_Card is Nothing or the login text cannot be read, the
                ' Catch picks the first layout. Otherwise the first layout is used only for one
                ' login name, compared upper-cased, outside card mode. Every other case, card mode
                ' included, gets the second layout.
                If Frm_Login.T_USER.Text.ToUpper = "SELLEDOR" And Print_On_Card.Trim <> "1" Then

                    objXrpFilter_Lanrira.SetDataSource(objDataView)

                Else

                    objXrpFilter_Lanrira2.SetDataSource(objDataView)

                End If

            Catch
                objXrpFilter_Lanrira.SetDataSource(objDataView)

            End Try

        ElseIf Print_On_Card = "1" Then
            ' Reached only in card mode, and only when none of the three card-specific businesses
            ' and not the login-dependent business matched above.
            objXrpFilter_card.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Blackbox Jewelry" Then
            objXrpFilter_BlackBox.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Le Petit Briretor" Then
            objXrpFilter_GalleTro.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "TalnoNex Jewellery" Then
            objXrpFilter_TalnoNex.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Joya Jewelry" Then
            objXrpFilter_Joya.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Vita Jewelry" Then
            objXrpFilter_Vita.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Zenririx Jewellery" Then
            objXrpFilter_Zenririx.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "HaniBelnolix" Then
            ' Reached only outside card mode, because card mode for this business was taken by the
            ' first branch.
            objXrpFilter_Hani_Belnolix.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Jewels In Paradise" Then
            objXrpFilter_Jewels_In_Paradise.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Albetec Jewellery" Then
            objXrpFilter_Albetec_Jewellery.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Minovia Design" Then
            objXrpFilter_Minovia_Design.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Callelio Bijoux" Then
            objXrpFilter_Callelio_Bijoux.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Ralledor" Then
            objXrpFilter_Ralledor.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Selvibex Jewelry" Then
            objXrpFilter_Selvibex.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "TorleTix" Then
            objXrpFilter_Valtelix.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Torretra Jewelry" Then
            objXrpFilter_Torretra.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "NorriLix Jewlery" Then
            objXrpFilter_NorriLix.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Raldanor Obnerio" Then
            objXrpFilter_Raldanor_Obnerio.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Artemis Luxury" Then
            objXrpFilter_Artemis_Luxury.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Obdevia Jewelers" Then
            objXrpFilter_Obdevia.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Marie Bellaro Joyas" Then
            objXrpFilter_Marie_Bellaro.SetDataSource(objDataView)

        ElseIf Frm_Main.Business_Name = "Eastern Lapidary" Then
            objXrpFilter_Eastern_Lapidary.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Artemis Luxury" Then
            objXrpFilter_Artemis_Luxury.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Obrotro Zenviro" Then
            ' Non-card layout for a business that also has its own card layout, so it applies only
            ' when Print_On_Card is not "1".
            objXrpFilter_Obrotro_Zenviro.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Pelvaria Jewelry" Then
            objXrpFilter_Pelvaria.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Fenleria Quavavel Jewelry" Then
            objXrpFilter_Fenleria_Quavavel.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Dratetro Torrabex Jewelry" Then
            objXrpFilter_Dratetro_Torrabex.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Dorteria Jewelry" Then
            objXrpFilter_Dorteria.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Crown Jewellers" Then
            objXrpFilter_CrownJewellers.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Dalmenix Jewellery" Then
            objXrpFilter_DalmenixJewellery.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Teltalin Jewellery" Then
            objXrpFilter_Teltalin.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Drameza Jewelry" Then
            objXrpFilter_drameza.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Cavalier Jewelry" Then
            objXrpFilter_Cavalier_Jewelry.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Prestige Jewelry" Then
            objXrpFilter_prestige.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "BrimeLia" Then
            objXrpFilter_VELTENIX.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Renvania Ixrora Jewellery" Then
            objXrpFilter_Renvania_Ixrora.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "DRARIZO Jewellery" Then
            objXrpFilter_DRARIZO.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "NordeTec" Then
            objXrpFilter_NordeTec.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Solletix" Then
            objXrpFilter_Solletix.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Wonderland Jewelry" Then
            objXrpFilter_WonderLand.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "Telnolio" Then
            objXrpFilter_Telnolio.SetDataSource(objDataView)
        ElseIf Frm_Main.Business_Name = "dilusso" Then
            ' For this business, receiver chooses between two layouts here. The generic Production
            ' and Diamond PO branches below are never reached for it, so "Diamond PO" gets its
            ' normal layout.
            If receiver = "Production" Then
                objXrpFilter_dilusso_prd.SetDataSource(objDataView)
            Else
                objXrpFilter_dilusso.SetDataSource(objDataView)

            End If
        ElseIf Frm_Main.Invoice_Layout = "Template_Ace" Then
            objXrpFilter_Ace.SetDataSource(objDataView)

        ElseIf receiver = "Production" Then
            ' Only the exact string "1" selects the older layout. Any other value, Nothing
            ' included, selects the newer one.
            If Frm_Main.Certificate_No_Layout = "1" Then
                objXrpFilter_Production_OLD.SetDataSource(objDataView)
            Else
                objXrpFilter_Production.SetDataSource(objDataView)
            End If
        ElseIf receiver = "Diamond PO" Then
            ' The same "1" test as for Production, applied to the Diamond PO pair.
            If Frm_Main.Certificate_No_Layout = "1" Then
                objXrpFilter_Diamond_PO_OLD.SetDataSource(objDataView)
            Else
                objXrpFilter_Diamond_PO.SetDataSource(objDataView)
            End If

        Else

            ' Also reached when receiver is Nothing or an unrecognised value and no business or
            ' template branch matched.
            objXrpFilter.SetDataSource(objDataView)

        End If
        ' A second pass with the same conditions, which attaches the report that received the data
        ' above. If a branch here disagreed with the first chain, the viewer would show a report
        ' that was never given the certificate rows.
        If Print_On_Card = "1" And Frm_Main.Business_Name = "HaniBelnolix" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Card_Hani_Belnolix

        ElseIf Print_On_Card = "1" And Frm_Main.Business_Name = "dilusso" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Card_dilusso

        ElseIf Print_On_Card = "1" And Frm_Main.Business_Name = "Obrotro Zenviro" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_card_Obrotro_Zenviro

        ElseIf Frm_Main.Business_Name = "Lanrira Jewellery" Then
            Try
                ' The same evaluation as in the first chain: a Nothing Print_On_Card throws, and
                ' the Catch falls back to the first layout, matching the data-source step.
                If Frm_Login.T_USER.Text.ToUpper = "SELLEDOR" And Print_On_Card.Trim <> "1" Then

                    CrystalReportViewer1.ReportSource = objXrpFilter_Lanrira

                Else

                    CrystalReportViewer1.ReportSource = objXrpFilter_Lanrira2

                End If

            Catch
                CrystalReportViewer1.ReportSource = objXrpFilter_Lanrira

            End Try

        ElseIf Print_On_Card = "1" Then
            ' Matches the generic card branch of the first chain, so the card layout that got the
            ' data is the one displayed.
            CrystalReportViewer1.ReportSource = objXrpFilter_card

        ElseIf Frm_Main.Business_Name = "Blackbox Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_BlackBox

        ElseIf Frm_Main.Business_Name = "Le Petit Briretor" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_GalleTro

        ElseIf Frm_Main.Business_Name = "TalnoNex Jewellery" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_TalnoNex

        ElseIf Frm_Main.Business_Name = "Joya Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Joya

        ElseIf Frm_Main.Business_Name = "Vita Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Vita

        ElseIf Frm_Main.Business_Name = "Zenririx Jewellery" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Zenririx

        ElseIf Frm_Main.Business_Name = "HaniBelnolix" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Hani_Belnolix

        ElseIf Frm_Main.Business_Name = "Jewels In Paradise" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Jewels_In_Paradise

        ElseIf Frm_Main.Business_Name = "Albetec Jewellery" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Albetec_Jewellery

        ElseIf Frm_Main.Business_Name = "Minovia Design" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Minovia_Design

        ElseIf Frm_Main.Business_Name = "Callelio Bijoux" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Callelio_Bijoux

        ElseIf Frm_Main.Business_Name = "Ralledor" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Ralledor

        ElseIf Frm_Main.Business_Name = "Selvibex Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Selvibex

        ElseIf Frm_Main.Business_Name = "TorleTix" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Valtelix

        ElseIf Frm_Main.Business_Name = "Torretra Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Torretra

        ElseIf Frm_Main.Business_Name = "NorriLix Jewlery" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_NorriLix

        ElseIf Frm_Main.Business_Name = "Artemis Luxury" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Artemis_Luxury

        ElseIf Frm_Main.Business_Name = "Raldanor Obnerio" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Raldanor_Obnerio

        ElseIf Frm_Main.Business_Name = "Obdevia Jewelers" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Obdevia

        ElseIf Frm_Main.Business_Name = "Marie Bellaro Joyas" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Marie_Bellaro

        ElseIf Frm_Main.Business_Name = "Eastern Lapidary" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Eastern_Lapidary

        ElseIf Frm_Main.Business_Name = "Obrotro Zenviro" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Obrotro_Zenviro
        ElseIf Frm_Main.Business_Name = "Pelvaria Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Pelvaria
        ElseIf Frm_Main.Business_Name = "Fenleria Quavavel Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Fenleria_Quavavel
        ElseIf Frm_Main.Business_Name = "Dratetro Torrabex Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Dratetro_Torrabex
        ElseIf Frm_Main.Business_Name = "Dorteria Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Dorteria
        ElseIf Frm_Main.Business_Name = "Crown Jewellers" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_CrownJewellers
        ElseIf Frm_Main.Business_Name = "Dalmenix Jewellery" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_DalmenixJewellery
        ElseIf Frm_Main.Business_Name = "Teltalin Jewellery" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Teltalin
        ElseIf Frm_Main.Business_Name = "Drameza Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_drameza
        ElseIf Frm_Main.Business_Name = "Cavalier Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Cavalier_Jewelry
        ElseIf Frm_Main.Business_Name = "BrimeLia" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_VELTENIX
        ElseIf Frm_Main.Business_Name = "Renvania Ixrora Jewellery" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Renvania_Ixrora
        ElseIf Frm_Main.Business_Name = "DRARIZO Jewellery" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_DRARIZO
        ElseIf Frm_Main.Business_Name = "NordeTec" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_NordeTec
        ElseIf Frm_Main.Business_Name = "Solletix" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Solletix
        ElseIf Frm_Main.Business_Name = "Wonderland Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_WonderLand
        ElseIf Frm_Main.Business_Name = "Prestige Jewelry" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_prestige
        ElseIf Frm_Main.Business_Name = "Telnolio" Then

            CrystalReportViewer1.ReportSource = objXrpFilter_Telnolio
        ElseIf Frm_Main.Business_Name = "dilusso" Then
            If receiver = "Production" Then

                ' Must stay in step with the receiver test in the first chain's branch for this
                ' business.
                CrystalReportViewer1.ReportSource = objXrpFilter_dilusso_prd

            Else

                CrystalReportViewer1.ReportSource = objXrpFilter_dilusso

            End If

        ElseIf Frm_Main.Invoice_Layout = "Template_Ace" Then
            ' Checked only after all business names, as in the first chain.
            CrystalReportViewer1.ReportSource = objXrpFilter_Ace
        ElseIf receiver = "Production" Then

            If Frm_Main.Certificate_No_Layout = "1" Then

                CrystalReportViewer1.ReportSource = objXrpFilter_Production_OLD

            Else

                CrystalReportViewer1.ReportSource = objXrpFilter_Production

            End If

        ElseIf receiver = "Diamond PO" Then
            If Frm_Main.Certificate_No_Layout = "1" Then

                CrystalReportViewer1.ReportSource = objXrpFilter_Diamond_PO_OLD

            Else

                CrystalReportViewer1.ReportSource = objXrpFilter_Diamond_PO

            End If
        Else

            CrystalReportViewer1.ReportSource = objXrpFilter

        End If

        ' Refresh repaints the viewer control, and RefreshReport asks it to render the report just
        ' set as its source.
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub
    ''' <summary>
    ''' Writes the currently chosen certificate layout to a PDF in Frm_Main.Invoice_Directory. It
    ''' depends on Load having given that report its data already. Errors inside the export are
    ''' shown in a message box and the method returns normally, so callers can only tell whether it
    ''' worked by checking for the file.
    ''' </summary>
    Sub Export_To_PDF()

        ' Reset to the bare directory on every call. Appending to the previous call's full path
        ' would otherwise stack file names.
        file_name_dir = Frm_Main.Invoice_Directory
        'Creates directory if not already existing
        If Not IO.Directory.Exists(file_name_dir) = True Then
            IO.Directory.CreateDirectory(file_name_dir)
        End If

        ' The name is appended with no separator, so Invoice_Directory needs a trailing backslash
        ' for the file to land inside it. With InvoiceID "57" the name is Cert57_ plus a 14-digit
        ' stamp running from year to second, then .pdf. A Nothing InvoiceID gives Cert_ plus the
        ' stamp, and two exports in the same second produce the same name.
        file_name_dir &= "Cert" & InvoiceID & "_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"

        'Export the report as PDF
        Try
            Dim Final_Rept_Opts As ExportOptions
            ' Holds the chosen layout for the login-dependent business, so that the options step
            ' and the Export step below use the same object. For every other business it stays
            ' Nothing.
            Dim Lanrira_Rpt As ReportDocument = Nothing

            'the PDF will be saved to this file-physical path
            Dim pdfDiskOpts As DiskFileDestinationOptions =
            New DiskFileDestinationOptions()
            ' The same full path that B_Email_Click later checks with File.Exists.
            pdfDiskOpts.DiskFileName = file_name_dir

            'Set the format type - PDF 
            Dim pdfFrmtOpts As PdfRtfWordFormatOptions =
            New PdfRtfWordFormatOptions()

            ' ExportOptions belongs to each report instance, so the options must be set on the
            ' very report Export is later called on. This chain repeats the Load dispatch in the
            ' same order to find it.
            If Print_On_Card = "1" And Frm_Main.Business_Name = "HaniBelnolix" Then

                Final_Rept_Opts = objXrpFilter_Card_Hani_Belnolix.ExportOptions

            ElseIf Print_On_Card = "1" And Frm_Main.Business_Name = "dilusso" Then

                Final_Rept_Opts = objXrpFilter_Card_dilusso.ExportOptions

            ElseIf Print_On_Card = "1" And Frm_Main.Business_Name = "Obrotro Zenviro" Then

                Final_Rept_Opts = objXrpFilter_card_Obrotro_Zenviro.ExportOptions

            ElseIf Frm_Main.Business_Name = "Lanrira Jewellery" Then
                Try
                    ' Repeats Load's login test, so the exported layout is the one that was bound
                    ' and displayed. A Nothing Print_On_Card again ends in the Catch and the first
                    ' layout.
                    If Frm_Login.T_USER.Text.ToUpper = "SELLEDOR" And Print_On_Card.Trim <> "1" Then

                        Lanrira_Rpt = objXrpFilter_Lanrira

                    Else

                        Lanrira_Rpt = objXrpFilter_Lanrira2

                    End If

                Catch
                    Lanrira_Rpt = objXrpFilter_Lanrira

                End Try
                ' Taken after the Try, so both the normal path and the fallback path end with
                ' Lanrira_Rpt set before its options are read.
                Final_Rept_Opts = Lanrira_Rpt.ExportOptions

            ElseIf Print_On_Card = "1" Then
                ' Generic card mode, reached only when no business-specific card branch and not
                ' the login-dependent business matched.
                Final_Rept_Opts = objXrpFilter_card.ExportOptions

            ElseIf Frm_Main.Business_Name = "Blackbox Jewelry" Then

                Final_Rept_Opts = objXrpFilter_BlackBox.ExportOptions

            ElseIf Frm_Main.Business_Name = "Le Petit Briretor" Then

                Final_Rept_Opts = objXrpFilter_GalleTro.ExportOptions

            ElseIf Frm_Main.Business_Name = "TalnoNex Jewellery" Then

                Final_Rept_Opts = objXrpFilter_TalnoNex.ExportOptions

            ElseIf Frm_Main.Business_Name = "Joya Jewelry" Then

                Final_Rept_Opts = objXrpFilter_Joya.ExportOptions

            ElseIf Frm_Main.Business_Name = "HaniBelnolix" Then

                Final_Rept_Opts = objXrpFilter_Hani_Belnolix.ExportOptions

            ElseIf Frm_Main.Business_Name = "Vita Jewelry" Then

                Final_Rept_Opts = objXrpFilter_Vita.ExportOptions

            ElseIf Frm_Main.Business_Name = "Jewels In Paradise" Then

                Final_Rept_Opts = objXrpFilter_Jewels_In_Paradise.ExportOptions

            ElseIf Frm_Main.Business_Name = "Albetec Jewellery" Then

                Final_Rept_Opts = objXrpFilter_Albetec_Jewellery.ExportOptions

            ElseIf Frm_Main.Business_Name = "Minovia Design" Then

                Final_Rept_Opts = objXrpFilter_Minovia_Design.ExportOptions

            ElseIf Frm_Main.Business_Name = "Callelio Bijoux" Then

                Final_Rept_Opts = objXrpFilter_Callelio_Bijoux.ExportOptions

            ElseIf Frm_Main.Business_Name = "Ralledor" Then

                Final_Rept_Opts = objXrpFilter_Ralledor.ExportOptions

            ElseIf Frm_Main.Business_Name = "Selvibex Jewelry" Then

                Final_Rept_Opts = objXrpFilter_Selvibex.ExportOptions

            ElseIf Frm_Main.Business_Name = "TorleTix" Then

                Final_Rept_Opts = objXrpFilter_Valtelix.ExportOptions

            ElseIf Frm_Main.Business_Name = "Torretra Jewelry" Then

                Final_Rept_Opts = objXrpFilter_Torretra.ExportOptions

            ElseIf Frm_Main.Business_Name = "NorriLix Jewlery" Then

                Final_Rept_Opts = objXrpFilter_NorriLix.ExportOptions

            ElseIf Frm_Main.Business_Name = "Zenririx Jewellery" Then

                Final_Rept_Opts = objXrpFilter_Zenririx.ExportOptions

            ElseIf Frm_Main.Business_Name = "Artemis Luxury" Then

                Final_Rept_Opts = objXrpFilter_Artemis_Luxury.ExportOptions

            ElseIf Frm_Main.Business_Name = "Raldanor Obnerio" Then

                Final_Rept_Opts = objXrpFilter_Raldanor_Obnerio.ExportOptions

            ElseIf Frm_Main.Business_Name = "Obdevia Jewelers" Then

                Final_Rept_Opts = objXrpFilter_Obdevia.ExportOptions

            ElseIf Frm_Main.Business_Name = "Marie Bellaro Joyas" Then

                Final_Rept_Opts = objXrpFilter_Marie_Bellaro.ExportOptions

            ElseIf Frm_Main.Business_Name = "Eastern Lapidary" Then

                Final_Rept_Opts = objXrpFilter_Eastern_Lapidary.ExportOptions

            ElseIf Frm_Main.Business_Name = "Obrotro Zenviro" Then

                Final_Rept_Opts = objXrpFilter_Obrotro_Zenviro.ExportOptions
            ElseIf Frm_Main.Business_Name = "Pelvaria Jewelry" Then

                Final_Rept_Opts = objXrpFilter_Pelvaria.ExportOptions
            ElseIf Frm_Main.Business_Name = "Fenleria Quavavel Jewelry" Then

                Final_Rept_Opts = objXrpFilter_Fenleria_Quavavel.ExportOptions
            ElseIf Frm_Main.Business_Name = "Dratetro Torrabex Jewelry" Then

                Final_Rept_Opts = objXrpFilter_Dratetro_Torrabex.ExportOptions

            ElseIf Frm_Main.Business_Name = "Dorteria Jewelry" Then

                Final_Rept_Opts = objXrpFilter_Dorteria.ExportOptions
            ElseIf Frm_Main.Business_Name = "Crown Jewellers" Then

                Final_Rept_Opts = objXrpFilter_CrownJewellers.ExportOptions
            ElseIf Frm_Main.Business_Name = "Dalmenix Jewellery" Then

                Final_Rept_Opts = objXrpFilter_DalmenixJewellery.ExportOptions
            ElseIf Frm_Main.Business_Name = "Teltalin Jewellery" Then

                Final_Rept_Opts = objXrpFilter_Teltalin.ExportOptions

            ElseIf Frm_Main.Business_Name = "Drameza Jewelry" Then

                Final_Rept_Opts = objXrpFilter_drameza.ExportOptions
            ElseIf Frm_Main.Business_Name = "Cavalier Jewelry" Then

                Final_Rept_Opts = objXrpFilter_Cavalier_Jewelry.ExportOptions
            ElseIf Frm_Main.Business_Name = "BrimeLia" Then

                Final_Rept_Opts = objXrpFilter_VELTENIX.ExportOptions
            ElseIf Frm_Main.Business_Name = "Renvania Ixrora Jewellery" Then

                Final_Rept_Opts = objXrpFilter_Renvania_Ixrora.ExportOptions
            ElseIf Frm_Main.Business_Name = "DRARIZO Jewellery" Then

                Final_Rept_Opts = objXrpFilter_DRARIZO.ExportOptions
            ElseIf Frm_Main.Business_Name = "NordeTec" Then

                Final_Rept_Opts = objXrpFilter_NordeTec.ExportOptions
            ElseIf Frm_Main.Business_Name = "Solletix" Then

                Final_Rept_Opts = objXrpFilter_Solletix.ExportOptions
            ElseIf Frm_Main.Business_Name = "Wonderland Jewelry" Then

                Final_Rept_Opts = objXrpFilter_WonderLand.ExportOptions
            ElseIf Frm_Main.Business_Name = "Prestige Jewelry" Then

                Final_Rept_Opts = objXrpFilter_prestige.ExportOptions
            ElseIf Frm_Main.Business_Name = "Telnolio" Then

                Final_Rept_Opts = objXrpFilter_Telnolio.ExportOptions
            ElseIf Frm_Main.Business_Name = "dilusso" Then
                If receiver = "Production" Then

                    Final_Rept_Opts = objXrpFilter_dilusso_prd.ExportOptions

                Else

                    Final_Rept_Opts = objXrpFilter_dilusso.ExportOptions

                End If

            ElseIf Frm_Main.Invoice_Layout = "Template_Ace" Then
                ' As in Load, this template counts only when no business name matched earlier.
                Final_Rept_Opts = objXrpFilter_Ace.ExportOptions
            ElseIf receiver = "Production" Then

                If Frm_Main.Certificate_No_Layout = "1" Then
                    Final_Rept_Opts = objXrpFilter_Production_OLD.ExportOptions
                Else
                    Final_Rept_Opts = objXrpFilter_Production.ExportOptions
                End If
            ElseIf receiver = "Diamond PO" Then

                If Frm_Main.Certificate_No_Layout = "1" Then
                    Final_Rept_Opts = objXrpFilter_Diamond_PO_OLD.ExportOptions
                Else
                    Final_Rept_Opts = objXrpFilter_Diamond_PO.ExportOptions
                End If
            Else

                ' The default layout, matching the final Else in Load.
                Final_Rept_Opts = objXrpFilter.ExportOptions

            End If


            ' Sends the chosen report's export to the disk path built above, in PDF format.
            ' Nothing is written until Export is called on that same report.
            With Final_Rept_Opts
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = pdfDiskOpts
                .FormatOptions = pdfFrmtOpts
            End With

            ' Export writes the file using the options just set, so each branch here must name the
            ' report that the options chain configured.
            If Print_On_Card = "1" And Frm_Main.Business_Name = "HaniBelnolix" Then

                objXrpFilter_Card_Hani_Belnolix.Export()

            ElseIf Print_On_Card = "1" And Frm_Main.Business_Name = "dilusso" Then

                objXrpFilter_Card_dilusso.Export()

            ElseIf Print_On_Card = "1" And Frm_Main.Business_Name = "Obrotro Zenviro" Then

                objXrpFilter_card_Obrotro_Zenviro.Export()

            ElseIf Print_On_Card = "1" And Frm_Main.Business_Name <> "Lanrira Jewellery" Then
                objXrpFilter_card.Export()

            ElseIf Frm_Main.Business_Name = "Blackbox Jewelry" Then

                objXrpFilter_BlackBox.Export()

            ElseIf Frm_Main.Business_Name = "Le Petit Briretor" Then

                objXrpFilter_GalleTro.Export()

            ElseIf Frm_Main.Business_Name = "TalnoNex Jewellery" Then

                objXrpFilter_TalnoNex.Export()

            ElseIf Frm_Main.Business_Name = "Joya Jewelry" Then

                objXrpFilter_Joya.Export()

            ElseIf Frm_Main.Business_Name = "Vita Jewelry" Then

                objXrpFilter_Vita.Export()

            ElseIf Frm_Main.Business_Name = "Zenririx Jewellery" Then

                objXrpFilter_Zenririx.Export()

            ElseIf Frm_Main.Business_Name = "HaniBelnolix" Then

                objXrpFilter_Hani_Belnolix.Export()

            ElseIf Frm_Main.Business_Name = "Jewels In Paradise" Then

                objXrpFilter_Jewels_In_Paradise.Export()

            ElseIf Frm_Main.Business_Name = "Raldanor Obnerio" Then

                objXrpFilter_Raldanor_Obnerio.Export()

            ElseIf Frm_Main.Business_Name = "Artemis Luxury" Then

                objXrpFilter_Artemis_Luxury.Export()

            ElseIf Frm_Main.Business_Name = "Marie Bellaro Joyas" Then

                objXrpFilter_Marie_Bellaro.Export()

            ElseIf Frm_Main.Business_Name = "Obdevia Jewelers" Then

                objXrpFilter_Obdevia.Export()

            ElseIf Frm_Main.Business_Name = "Albetec Jewellery" Then

                objXrpFilter_Albetec_Jewellery.Export()

            ElseIf Frm_Main.Business_Name = "Minovia Design" Then

                objXrpFilter_Minovia_Design.Export()

            ElseIf Frm_Main.Business_Name = "Callelio Bijoux" Then

                objXrpFilter_Callelio_Bijoux.Export()

            ElseIf Frm_Main.Business_Name = "Ralledor" Then

                objXrpFilter_Ralledor.Export()

            ElseIf Frm_Main.Business_Name = "Selvibex Jewelry" Then

                objXrpFilter_Selvibex.Export()

            ElseIf Frm_Main.Business_Name = "TorleTix" Then

                objXrpFilter_Valtelix.Export()

            ElseIf Frm_Main.Business_Name = "Torretra Jewelry" Then

                objXrpFilter_Torretra.Export()

            ElseIf Frm_Main.Business_Name = "NorriLix Jewlery" Then

                objXrpFilter_NorriLix.Export()

            ElseIf Frm_Main.Business_Name = "Eastern Lapidary" Then

                objXrpFilter_Eastern_Lapidary.Export()

            ElseIf Frm_Main.Business_Name = "Obrotro Zenviro" Then

                objXrpFilter_Obrotro_Zenviro.Export()
            ElseIf Frm_Main.Business_Name = "Pelvaria Jewelry" Then

                objXrpFilter_Pelvaria.Export()
            ElseIf Frm_Main.Business_Name = "Fenleria Quavavel Jewelry" Then

                objXrpFilter_Fenleria_Quavavel.Export()
            ElseIf Frm_Main.Business_Name = "Dratetro Torrabex Jewelry" Then

                objXrpFilter_Dratetro_Torrabex.Export()

            ElseIf Frm_Main.Business_Name = "Dorteria Jewelry" Then

                objXrpFilter_Dorteria.Export()
            ElseIf Frm_Main.Business_Name = "Crown Jewellers" Then

                objXrpFilter_CrownJewellers.Export()

            ElseIf Frm_Main.Business_Name = "Dalmenix Jewellery" Then

                objXrpFilter_DalmenixJewellery.Export()
            ElseIf Frm_Main.Business_Name = "Teltalin Jewellery" Then

                objXrpFilter_Teltalin.Export()
            ElseIf Frm_Main.Business_Name = "Drameza Jewelry" Then

                objXrpFilter_drameza.Export()
            ElseIf Frm_Main.Business_Name = "Cavalier Jewelry" Then

                objXrpFilter_Cavalier_Jewelry.Export()
            ElseIf Frm_Main.Business_Name = "BrimeLia" Then

                objXrpFilter_VELTENIX.Export()
            ElseIf Frm_Main.Business_Name = "Renvania Ixrora Jewellery" Then

                objXrpFilter_Renvania_Ixrora.Export()
            ElseIf Frm_Main.Business_Name = "DRARIZO Jewellery" Then

                objXrpFilter_DRARIZO.Export()
            ElseIf Frm_Main.Business_Name = "NordeTec" Then

                objXrpFilter_NordeTec.Export()
            ElseIf Frm_Main.Business_Name = "Solletix" Then

                objXrpFilter_Solletix.Export()
            ElseIf Frm_Main.Business_Name = "Wonderland Jewelry" Then

                objXrpFilter_WonderLand.Export()
            ElseIf Frm_Main.Business_Name = "Prestige Jewelry" Then

                objXrpFilter_prestige.Export()

            ElseIf Frm_Main.Business_Name = "Lanrira Jewellery" Then
                ' It is reached for both card and non-card mode.
                Lanrira_Rpt.Export()

            ElseIf Frm_Main.Business_Name = "Telnolio" Then

                objXrpFilter_Telnolio.Export()

            ElseIf Frm_Main.Business_Name = "dilusso" Then
                If receiver = "Production" Then

                    ' Must match the receiver test used for this business in Load and in the
                    ' options chain. Otherwise Export would run on a report whose export options
                    ' were never set.
                    objXrpFilter_dilusso_prd.Export()

                Else

                    objXrpFilter_dilusso.Export()

                End If

            ElseIf Frm_Main.Invoice_Layout = "Template_Ace" Then
                ' Same position in the order as in the other three chains, after every business
                ' name.
                objXrpFilter_Ace.Export()
            ElseIf receiver = "Production" Then

                If Frm_Main.Certificate_No_Layout = "1" Then
                    objXrpFilter_Production_OLD.Export()
                Else
                    objXrpFilter_Production.Export()
                End If
            ElseIf receiver = "Diamond PO" Then

                If Frm_Main.Certificate_No_Layout = "1" Then
                    objXrpFilter_Diamond_PO_OLD.Export()
                Else
                    objXrpFilter_Diamond_PO.Export()
                End If

            Else

                ' The default layout, whose options were set by the final Else of the options
                ' chain.
                objXrpFilter.Export()

            End If

        Catch ex As Exception
            ' Shows the full exception text, stack trace included. The method then returns as if
            ' it had succeeded, and the caller has to notice the missing file.
            LocalizedMsgBox(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Exports first, because that sets file_name_dir, and then emails that file. Export_To_PDF
    ''' handles its own errors and returns normally, so nothing is sent if no file was written.
    ''' </summary>
    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click

        Export_To_PDF()
        ' file_name_dir is assigned before Export_To_PDF's Try. After a failed export it still
        ' names the intended file, which was never written, so this check stops the send.
        If Not File.Exists(file_name_dir) Then Exit Sub

        Try
            ' The subject carries Frm_Main.Soft_Name, and the body below is signed with
            ' Frm_Main.Business_Name.
            Dim sbj As String = Frm_Main.Soft_Name + " - Item Certification"
            Dim msg As String = "Dear Client," & vbNewLine & vbNewLine &
                "Attached you may find your purchased Item Certification in PDF format." & vbNewLine & vbNewLine &
                "Best Regards," & vbNewLine & vbNewLine & Frm_Main.Business_Name & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine &
                "       Powered by BrimeLia www.brimelia.example +15550100000"

            ' The recipient is the Email the opener handed over (its client's).
            Fn_Send_Email("1", sbj, msg, file_name_dir, Email)
        Catch
            ' Catches any exception from building or sending the mail. Its details are not shown,
            ' and the exported PDF stays on disk.
            LocalizedMsgBox("Something went wrong; email not sent")

        End Try

    End Sub

    ''' <summary>
    ''' Exports and then opens Frm_Main.Invoice_Directory in the Windows shell. The folder opens
    ''' even when the export failed, because Export_To_PDF handles its own errors and returns
    ''' normally.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_To_PDF()
        ' Opens the directory itself rather than the new file, so the user sees every exported
        ' certificate there, this one included when the export worked.
        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)

    End Sub

End Class
