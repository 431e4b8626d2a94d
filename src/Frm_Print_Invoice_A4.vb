' Shows one invoice in a report viewer and writes it out as a PDF that the user can open from its
' folder or send by email. The load handler reads the rows for Frm_Main.Counter into a single
' table and wraps them in a DataView. It passes that view to one report instance and gives the
' same instance to the viewer. Export_Invoice later sets that instance's export options to a
' time-stamped file under Frm_Main.Invoice_Directory and leaves the path in file_name_dir. Both
' buttons call Export_Invoice first: one then opens the directory, the other sends the file.
' Split_Flag, Frm_Main.Business_Name and Frm_Main.Invoice_Layout are the shared state that ties
' the load-time choice to the export-time choice.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Configuration
''' <summary>
''' Preview and export form for one invoice. Every report class below is created with the form, but
''' only one is bound, shown and exported per invoice. The choice is made by Split_Flag first, then
''' an exact match on Frm_Main.Business_Name, then Frm_Main.Invoice_Layout, then the default report.
''' It is made three times: binding data and showing the viewer in the load handler, and picking the
''' report in Export_Invoice. All three must agree.
''' </summary>
Public Class Frm_Print_Invoice_A4
    ''' <summary>
    ''' Built again on every load over the filled table, with no row filter or sort. It therefore
    ''' presents every joined row in the order Fill added them. Only the report that the binding
    ''' chain selects receives this view through SetDataSource. The other report instances on the
    ''' form never get a data source from this class.
    ''' </summary>
    Dim objDataView As DataView
    ''' <summary>
    ''' objXrpFilter is the fallback report used when neither the business name nor the layout
    ''' matches.
    ''' </summary>
    Dim objXrpFilter As New CR_Invoice_DS
    ''' <summary>
    ''' Temp1 to Temp9 are reached only through the Invoice_Layout values "Template1" to
    ''' "Template9". They are used only when Split_Flag is not "1" and Business_Name matches none of
    ''' the tested names. Each field is a separate report instance, so binding one leaves every
    ''' other template without data.
    ''' </summary>
    Dim objXrpFilter_Temp1 As New CR_Invoice_Template1
    Dim objXrpFilter_Temp2 As New CR_Invoicee_Template2
    Dim objXrpFilter_Temp3 As New CR_Invoice_Template3
    Dim objXrpFilter_Temp4 As New CR_Invoice_Template4
    Dim objXrpFilter_Temp5 As New CR_Invoice_Template5
    ''' <summary>
    ''' Selected by the layout value "Template6", in the same position in all three chains as the
    ''' other numbered templates. Only the field and the tested string have to line up across the
    ''' chains; the report class behind the field plays no part in the choice.
    ''' </summary>
    Dim objXrpFilter_Temp6 As New CR_Invoice_Template6_A5
    ''' <summary>
    ''' Selected by the layout value "Template_Ace". The field suffix and the tested string differ,
    ''' so searching the code for one does not find the other.
    ''' </summary>
    Dim objXrpFilter_Temp_Ace As New CR_Invoice_Template_Ace
    ''' <summary>
    ''' Selected by the layout value "Template_Golden_Dream". The field is named GD, so a search for
    ''' the layout string is the reliable way to find its branches in the binding, viewer and export
    ''' chains.
    ''' </summary>
    Dim objXrpFilter_GD As New CR_Invoice_Golden_Dreams
    Dim objXrpFilter_Temp7 As New CR_Invoice_Template7
    Dim objXrpFilter_Temp8 As New CR_Invoice_Template8
    Dim objXrpFilter_Temp9 As New CR_Invoice_Template9
    ''' <summary>
    ''' The fields from here down are mostly chosen by an exact Business_Name match. The exceptions
    ''' are the split bill report, the two layout reports Joya and ObdaLor, and objXrpFilter1. A
    ''' business report needs a branch in all three chains to be bound, shown and exported; a field
    ''' with no branch is created with the form and never used.
    ''' </summary>
    Dim objXrpFilter_BralaZo As New CR_Invoice_BralaZo
    Dim objXrpFilter_SolnoRel As New CR_Invoice_SolnoRel
    Dim objXrpFilter_Solvilio As New CR_Invoice_Solvilio
    Dim objXrpFilter_Teltalin As New CR_Invoice_Teltalin_Jewelry
    Dim objXrpFilter_Prestige As New CR_Invoice_Prestige
    Dim objXrpFilter_NorsaRix As New CR_Invoice_NorsaRix
    Dim objXrpFilter_Obdevia As New CR_Invoice_Obdevia
    Dim objXrpFilter_Eastern_Lapidary As New CR_Invoice_Eastern_Lapidary
    Dim objXrpFilter_DorneMex As New CR_Invoice_DorneMex
    Dim objXrpFilter_Selviria As New CR_Invoice_Selviria
    ''' <summary>
    ''' Its business-name branch tests a string that has an extra leading word before the field's
    ''' suffix. Business_Name must equal that full string, not the field suffix.
    ''' </summary>
    Dim objXrpFilter_GalleTro As New CR_Invoice_GalleTro_2
    Dim objXrpFilter_TorleTix As New CR_Invoice_TorleTix
    Dim objXrpFilter_TalnoNex As New CR_Invoice_TalnoNex_Jewelry
    Dim objXrpFilter_Telnolio As New CR_Invoice_Telnolio
    Dim objXrpFilter_VelvoZa As New CR_Invoice_VelvoZa
    Dim objXrpFilter_Dorteria As New CR_Invoice_Dorteria
    Dim objXrpFilter_Selvibex As New CR_Invoice_Youness
    Dim objXrpFilter_NorsaLio As New CR_Invoice_NorsaLio
    Dim objXrpFilter_Pelvaria As New CR_Invoice_Pelvaria
    Dim objXrpFilter_DranoTia As New CR_Invoice_DranoTia
    Dim objXrpFilter_Minovia_Design As New CR_Invoice_Minovia_Design
    Dim objXrpFilter_Lavalliere_Jewellery As New CR_Invoice_Lavalliere
    Dim objXrpFilter_Callelio_Bijoux As New CR_Invoice_Callelio
    Dim objXrpFilter_Ralledor As New CR_Invoice_Ralledor
    Dim objXrpFilter_Lorviria As New CR_Invoice_Lorviria_Jewelry
    Dim objXrpFilter_NorriLix As New CR_Invoice_NorriLix
    Dim objXrpFilter_IxbeVex As New CR_Invoice_IxbeVex
    ''' <summary>
    ''' The business string that selects this field does not match its suffix. Before renaming the
    ''' field or the stored business name, search the three chains for this field and change all of
    ''' them together.
    ''' </summary>
    Dim objXrpFilter_VELTENIX As New CR_Invoice_VELTENIX
    Dim objXrpFilter_WonderLand As New CR_Invoice_Wonderland
    Dim objXrpFilter_Solletix As New CR_Invoice_Solletix
    Dim objXrpFilter_ValleVio As New CR_Invoice_ValleVio
    Dim objXrpFilter_MineVia As New CR_Invoice_MineVia
    ''' <summary>
    ''' Joya and ObdaLor sit among the business-name fields but are chosen through the
    ''' Invoice_Layout values "Template_Joya" and "Template_ObdaLor". Any business-name match above
    ''' them in a chain therefore takes precedence.
    ''' </summary>
    Dim objXrpFilter_Joya As New CR_Invoice_Joya
    Dim objXrpFilter_ObdaLor As New CR_Invoice_ObdaLor
    Dim objXrpFilter_Fenleria_Quavavel As New CR_Invoice_Fenleria_Quavavel
    Dim objXrpFilter_CrownJewellers As New CR_Invoice_Crown_Jewellers
    Dim objXrpFilter_DalmenixJewellery As New CR_Invoice_Dalmenix_Jewelry
    Dim objXrpFilter_Drameza As New CR_Invoice_Drameza
    ''' <summary>
    ''' Selected by a longer business string in which the field's suffix is only one of several
    ''' words. Binding, viewer and export all test that same full string for this field.
    ''' </summary>
    Dim objXrpFilter_Evmera As New CR_Invoice_Evmera
    Dim objXrpFilter_Lanrira As New CR_Invoice_Lanrira
    Dim objXrpFilter_Lady_Jewelry As New CR_Invoice_Lady_Jewelry
    ''' <summary>
    ''' Chosen ahead of every other report whenever Split_Flag is "1", regardless of Business_Name
    ''' or Invoice_Layout. A business with its own report still gets this one for a split invoice,
    ''' and that business report stays unbound on that load.
    ''' </summary>
    Dim objXrpFilter_Split_Bill As New CR_Invoice_Split_Bill
    Dim objXrpFilter_NordeTec As New CR_Invoice_NordeTec
    Dim objXrpFilter_ElriRex As New CR_Invoice_ElriRex
    Dim objXrpFilter_DRARIZO As New CR_Invoice_DRARIZO
    ''' <summary>
    ''' Despite the numeric suffix, this is the report for the layout value "A4", not for a
    ''' business. In every chain it is the last layout tested before the fallback objXrpFilter.
    ''' </summary>
    Dim objXrpFilter1 As New CR_Invoice_A4
    ''' <summary>
    ''' Tested first among the business names in all three chains. Being first gives it no priority,
    ''' because Business_Name can equal only one of the strings.
    ''' </summary>
    Dim objXrpFilter_BRALETO As New CR_Invoice_BraleTo
    ''' <summary>
    ''' Created in the load handler and used only by the data adapter, which opens and closes it
    ''' during Fill.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    ''' <summary>
    ''' Only "1" has an effect. It is set in the load handler from the sales order checkbox and
    ''' selects the split bill report ahead of everything else.
    ''' </summary>
    Public Split_Flag As String
    Public receiver As String
    ''' <summary>
    ''' Holds the invoice directory until Export_Invoice appends the file name. After that it holds
    ''' the full PDF path, which the email handler reads.
    ''' </summary>
    Public file_name_dir As String
    ''' <summary>
    ''' Recipient address, passed unchanged to the send call.
    ''' </summary>
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    ''' <summary>
    ''' Appended to the file name as given, with no check. When it is Nothing the name starts with
    ''' "INV_".
    ''' </summary>
    Public InvoiceID As String
    ''' <summary>
    ''' Exports first and then opens the invoice folder. Process.Start on a folder path opens it in
    ''' the Windows shell. The folder still opens after a failed export, because Export_Invoice does
    ''' not pass its errors on.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Rebuilds file_name_dir and writes the PDF. Errors inside its Try only raise a message
        ' box, so control comes back here after a failed export. The exception is a failure in the
        ' directory step that runs before that Try.
        Export_Invoice()
        ' Opens Invoice_Directory itself rather than file_name_dir, so the user sees the folder
        ' and not the new PDF. The export used the same directory string, so the folder holds the
        ' new file whenever the export succeeded.
        Process.Start(Frm_Main.Invoice_Directory)

    End Sub

    ''' <summary>
    ''' The export has to run first so that file_name_dir holds this invoice's new path before it is
    ''' handed on as the attachment. Email must be set by whoever opens the form before this button
    ''' is used.
    ''' </summary>
    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        ' Builds a fresh path with a new time stamp on each click. Every send therefore exports a
        ' new file, even if this form has already exported the invoice.
        Export_Invoice()
        ' Returns without a further message when the PDF is missing, as happens after an export
        ' error that Export_Invoice has already reported in its message box. Nothing is sent in
        ' that case.
        If Not IO.File.Exists(file_name_dir) Then Exit Sub
        ' The subject is Soft_Name followed by a fixed suffix. For example, a Soft_Name of "Shop"
        ' gives the subject "Shop - Purchase Details".
        Dim Title As String = Frm_Main.Soft_Name & " - Purchase Details"
        ' The body joins fixed lines with vbNewLine and places Frm_Main.Business_Name where the
        ' signature goes. The name used is the value at the moment of sending, read again here,
        ' not a value kept from the load handler.
        Dim DETAILS As String = "Dear Client," + vbNewLine + vbNewLine +
            "Attached you may find your purchase details in PDF format." + vbNewLine + vbNewLine +
            "Best Regards," + vbNewLine + vbNewLine +
            Frm_Main.Business_Name + vbNewLine + vbNewLine + vbNewLine + vbNewLine + vbNewLine +
            "       " & "Powered by BrimeLia www.brimelia.example +000 00 000 000"

        ' file_name_dir is read here as the path set by the Export_Invoice call above. Because it
        ' is a public field, anything writing to it between the two calls changes the attachment.
        C_Send_Email.Fn_Send_Email("1", Title, DETAILS, file_name_dir, Email)
    End Sub
    ''' <summary>
    ''' Writes the invoice PDF and leaves its full path in file_name_dir for the email handler. A
    ''' report exports only the data bound to it in the load handler. So a branch added here needs
    ''' matching SetDataSource and ReportSource branches there. Split_Flag, Business_Name and
    ''' Invoice_Layout must also hold the same values now as they did at load time, or a report with
    ''' no data is exported.
    ''' </summary>
    Sub Export_Invoice()
        ' Starts again from the bare directory on every call. Without this reset, a second export
        ' from the same form would append another file name onto the full path left by the first.
        file_name_dir = Frm_Main.Invoice_Directory
        ' CreateDirectory also creates any missing parent folders. The check runs on the bare
        ' directory, before the file name is appended.
        If Not System.IO.Directory.Exists(file_name_dir) Then
            ' This call sits outside the Try below, so an exception from it, such as an empty or
            ' invalid Invoice_Directory, is not shown in the message box. It goes up to the
            ' calling button handler instead.
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' The file name is joined straight onto the directory with no separator added, so
        ' Invoice_Directory must end in a backslash. Example: "D:\Invoices\" with InvoiceID "152"
        ' gives "D:\Invoices\INV152_" plus the 14-digit local time stamp and ".pdf". Without the
        ' trailing backslash, the file lands next to the folder with the folder name as a prefix.
        ' Two exports of one invoice within the same second produce the same name.
        file_name_dir &= "INV" + InvoiceID + "_" + Now.ToString("yyyyMMddHHmmss") & ".pdf"
        ' Export errors are caught and only shown in a message box. The method still returns
        ' normally, so the folder button carries on after a failed export; the email button sends
        ' only if the file at file_name_dir exists.
        Try
            ' Export() with no arguments takes its settings from the report's own ExportOptions
            ' object. That is why destination and format are set on that object here and not
            ' passed to the call.
            Dim CrExportOptions As ExportOptions 'export file includes crystal report settings.
            ' A new destination object on each call means an earlier export's path is never
            ' reused. The chosen report's ExportOptions keeps a reference to this object only
            ' until the next call assigns a new one.
            Dim CrDiskFileDestinationOptions As New DiskFileDestinationOptions
            ' Passed with none of its properties set, so the PDF uses whatever defaults the
            ' library gives these options. The same instance goes to whichever single branch runs.
            Dim PdfRtfWordFormatOptions As New PdfRtfWordFormatOptions
            ' One destination object is built per call and given to whichever single branch runs
            ' below.
            CrDiskFileDestinationOptions.DiskFileName = file_name_dir
            '-----Spliter Invoince----
            If (Split_Flag = "1") Then
                ' Only the exact value "1" selects the split bill. Nothing or any other value
                ' falls through to the business-name tests. This branch wins over every business
                ' name and layout setting.
                CrExportOptions = objXrpFilter_Split_Bill.ExportOptions
                ' Every branch sets these same four values. DiskFile as the destination type pairs
                ' with the DiskFileDestinationOptions object, and PortableDocFormat as the format
                ' type pairs with the PdfRtfWordFormatOptions object.
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                ' Export runs with the DataView that SetDataSource attached to
                ' objXrpFilter_Split_Bill during load. No other report instance is touched on this
                ' path.
                objXrpFilter_Split_Bill.Export()
            ElseIf (Frm_Main.Business_Name = "BRALETO") Then
                ' Each business-name branch gives that business its own report whatever
                ' Invoice_Layout says. A name stored with different spelling matches none of them
                ' and falls through to the layout branches. The order among these branches does
                ' not matter, since Business_Name can equal only one string. They must all stay
                ' above the layout branches.
                CrExportOptions = objXrpFilter_BRALETO.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_BRALETO.Export()
            ElseIf (Frm_Main.Business_Name = "SolnoRel") Then
                ' Worked case: with Split_Flag Nothing and Business_Name equal to this branch's
                ' string, the split test fails and the chain stops here. This happens whatever
                ' Invoice_Layout holds, even "A4" or "Template1".
                CrExportOptions = objXrpFilter_SolnoRel.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_SolnoRel.Export()
            ElseIf (Frm_Main.Business_Name = "Lanrira Jewellery") Then
                CrExportOptions = objXrpFilter_Lanrira.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Lanrira.Export()
            ElseIf (Frm_Main.Business_Name = "Lady Jewelry") Then
                CrExportOptions = objXrpFilter_Lady_Jewelry.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Lady_Jewelry.Export()
            ElseIf (Frm_Main.Business_Name = "DRARIZO Jewellery") Then
                ' The test needs the whole stored string, trailing word included. A Business_Name
                ' that holds only the first word of this string misses the branch and goes on to
                ' the layout tests.
                CrExportOptions = objXrpFilter_DRARIZO.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_DRARIZO.Export()
            ElseIf (Frm_Main.Business_Name = "NordeTec") Then
                CrExportOptions = objXrpFilter_NordeTec.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_NordeTec.Export()
            ElseIf (Frm_Main.Business_Name = "ElriRex Jewelry") Then
                CrExportOptions = objXrpFilter_ElriRex.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_ElriRex.Export()
            ElseIf (Frm_Main.Business_Name = "Le GalleTro") Then
                ' The tested value has a leading word and a space. A Business_Name that holds only
                ' the later part misses this branch and falls through to the Invoice_Layout tests.
                CrExportOptions = objXrpFilter_GalleTro.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_GalleTro.Export()
            ElseIf (Frm_Main.Business_Name = "TorleTix") Then
                CrExportOptions = objXrpFilter_TorleTix.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_TorleTix.Export()
            ElseIf (Frm_Main.Business_Name = "TalnoNex Jewellery") Then
                CrExportOptions = objXrpFilter_TalnoNex.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_TalnoNex.Export()
            ElseIf (Frm_Main.Business_Name = "Telnolio") Then
                CrExportOptions = objXrpFilter_Telnolio.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Telnolio.Export()
            ElseIf (Frm_Main.Business_Name = "VelvoZa Jewelry") Then
                CrExportOptions = objXrpFilter_VelvoZa.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_VelvoZa.Export()
            ElseIf (Frm_Main.Business_Name = "Dorteria Jewelry") Then
                CrExportOptions = objXrpFilter_Dorteria.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Dorteria.Export()
            ElseIf (Frm_Main.Business_Name = "Selvibex Jewelry") Then
                ' The class behind objXrpFilter_Selvibex carries a different name from the field.
                ' Only the field name has to agree across the binding, viewing and export chains.
                CrExportOptions = objXrpFilter_Selvibex.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Selvibex.Export()
            ElseIf (Frm_Main.Business_Name = "NorsaLio") Then
                CrExportOptions = objXrpFilter_NorsaLio.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_NorsaLio.Export()
            ElseIf (Frm_Main.Business_Name = "Pelvaria Jewelry") Then
                CrExportOptions = objXrpFilter_Pelvaria.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Pelvaria.Export()
            ElseIf (Frm_Main.Business_Name = "Ralledor") Then
                CrExportOptions = objXrpFilter_Ralledor.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Ralledor.Export()
            ElseIf (Frm_Main.Business_Name = "Lorviria And Sons") Then
                ' Business strings can contain spaces and joining words, and the whole string must
                ' match, spaces included. A stored name with an extra trailing blank misses this
                ' branch.
                CrExportOptions = objXrpFilter_Lorviria.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Lorviria.Export()
            ElseIf (Frm_Main.Business_Name = "NorriLix Jewlery") Then
                ' The comparison is exact, so the stored Business_Name must use the same spelling
                ' as the string tested here and in the binding and viewer chains.
                CrExportOptions = objXrpFilter_NorriLix.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_NorriLix.Export()
            ElseIf (Frm_Main.Business_Name = "IxbeVex Jewelry") Then
                CrExportOptions = objXrpFilter_IxbeVex.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_IxbeVex.Export()
            ElseIf (Frm_Main.Business_Name = "BrimeLia") Then
                ' The business name tested here and the field name do not correspond. This
                ' business uses objXrpFilter_VELTENIX, and the load handler binds and shows that same
                ' field for it.
                CrExportOptions = objXrpFilter_VELTENIX.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_VELTENIX.Export()
            ElseIf (Frm_Main.Business_Name = "ValleVio Jewellery") Then
                CrExportOptions = objXrpFilter_ValleVio.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_ValleVio.Export()
            ElseIf (Frm_Main.Business_Name = "MineVia") Then
                CrExportOptions = objXrpFilter_MineVia.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_MineVia.Export()
            ElseIf (Frm_Main.Business_Name = "Solletix") Then
                CrExportOptions = objXrpFilter_Solletix.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Solletix.Export()
            ElseIf (Frm_Main.Business_Name = "Wonderland Jewelry") Then
                CrExportOptions = objXrpFilter_WonderLand.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_WonderLand.Export()
            ElseIf (Frm_Main.Business_Name = "DranoTia Jewelry") Then
                ' Each branch repeats the same four option settings. A change to the format or
                ' destination has to be made in every branch, including the split and fallback
                ' branches, or the reports will export differently from one another.
                CrExportOptions = objXrpFilter_DranoTia.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_DranoTia.Export()
            ElseIf (Frm_Main.Business_Name = "Lavalliere Jewellery") Then
                CrExportOptions = objXrpFilter_Lavalliere_Jewellery.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Lavalliere_Jewellery.Export()
            ElseIf (Frm_Main.Business_Name = "Callelio Bijoux") Then
                CrExportOptions = objXrpFilter_Callelio_Bijoux.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Callelio_Bijoux.Export()
            ElseIf (Frm_Main.Business_Name = "Minovia Design") Then
                CrExportOptions = objXrpFilter_Minovia_Design.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Minovia_Design.Export()
            ElseIf (Frm_Main.Business_Name = "Fenleria Quavavel Jewelry") Then
                CrExportOptions = objXrpFilter_Fenleria_Quavavel.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Fenleria_Quavavel.Export()
            ElseIf (Frm_Main.Business_Name = "Crown Jewellers") Then
                CrExportOptions = objXrpFilter_CrownJewellers.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_CrownJewellers.Export()
            ElseIf (Frm_Main.Business_Name = "Dalmenix Jewellery") Then
                ' DestinationOptions receives the single object built before the If. Whichever
                ' branch runs therefore writes to the path computed from Invoice_Directory,
                ' InvoiceID and the time stamp above.
                CrExportOptions = objXrpFilter_DalmenixJewellery.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_DalmenixJewellery.Export()
            ElseIf (Frm_Main.Business_Name = "Drameza Jewelry") Then
                CrExportOptions = objXrpFilter_Drameza.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Drameza.Export()
            ElseIf (Frm_Main.Business_Name = "Privelix El Evmera Joaillers") Then
                ' The field suffix is only part of the tested string. The binding and viewer
                ' chains test this same full string and also use objXrpFilter_Evmera.
                CrExportOptions = objXrpFilter_Evmera.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Evmera.Export()
            ElseIf (Frm_Main.Business_Name = "Solvilio Jewelry") Then
                CrExportOptions = objXrpFilter_Solvilio.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Solvilio.Export()
            ElseIf (Frm_Main.Business_Name = "Teltalin Jewellery") Then
                CrExportOptions = objXrpFilter_Teltalin.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Teltalin.Export()
            ElseIf (Frm_Main.Business_Name = "Prestige Jewelry") Then
                CrExportOptions = objXrpFilter_Prestige.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Prestige.Export()
            ElseIf (Frm_Main.Business_Name = "NorsaRix") Then
                ' Once a branch runs, the rest of the ElseIf chain is skipped. Each call exports
                ' exactly one report and, on success, writes exactly one file.
                CrExportOptions = objXrpFilter_NorsaRix.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_NorsaRix.Export()
            ElseIf (Frm_Main.Business_Name = "BralaZo") Then
                CrExportOptions = objXrpFilter_BralaZo.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_BralaZo.Export()
            ElseIf (Frm_Main.Business_Name = "Obdevia Jewelers") Then
                CrExportOptions = objXrpFilter_Obdevia.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Obdevia.Export()
            ElseIf (Frm_Main.Business_Name = "Selviria Jewelry") Then
                CrExportOptions = objXrpFilter_Selviria.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Selviria.Export()
            ElseIf (Frm_Main.Business_Name = "DorneMex Joyas") Then
                ' An exception from Export in this or any other branch goes to the Catch below.
                ' file_name_dir still holds the new path even though no file may exist there,
                ' which is why the email handler checks File.Exists before sending.
                CrExportOptions = objXrpFilter_DorneMex.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_DorneMex.Export()
            ElseIf (Frm_Main.Business_Name = "Eastern Lapidary") Then
                CrExportOptions = objXrpFilter_Eastern_Lapidary.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                ' This is the last business-name test in this chain. A Business_Name that matches
                ' none of the strings above, or is Nothing, goes on to the Invoice_Layout tests
                ' below.
                objXrpFilter_Eastern_Lapidary.Export()
            ElseIf (Frm_Main.Invoice_Layout = "Template1") Then
                ' Layout branches are reached only when no business name above matched.
                ' Invoice_Layout is compared with fixed strings, so a setting value must match one
                ' of them exactly.
                CrExportOptions = objXrpFilter_Temp1.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Temp1.Export()
            ElseIf (Frm_Main.Invoice_Layout = "Template2") Then
                CrExportOptions = objXrpFilter_Temp2.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Temp2.Export()

            ElseIf (Frm_Main.Invoice_Layout = "Template3") Then
                CrExportOptions = objXrpFilter_Temp3.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Temp3.Export()

            ElseIf (Frm_Main.Invoice_Layout = "Template4") Then
                CrExportOptions = objXrpFilter_Temp4.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Temp4.Export()
            ElseIf (Frm_Main.Invoice_Layout = "Template5") Then
                CrExportOptions = objXrpFilter_Temp5.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Temp5.Export()
            ElseIf (Frm_Main.Invoice_Layout = "Template6") Then
                ' Reached only when Split_Flag is not "1" and no business name matched. With
                ' Invoice_Layout "Template6" and an unlisted name, the report held by
                ' objXrpFilter_Temp6 is written.
                CrExportOptions = objXrpFilter_Temp6.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Temp6.Export()
            ElseIf (Frm_Main.Invoice_Layout = "Template7") Then
                CrExportOptions = objXrpFilter_Temp7.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Temp7.Export()
            ElseIf (Frm_Main.Invoice_Layout = "Template8") Then
                CrExportOptions = objXrpFilter_Temp8.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Temp8.Export()
            ElseIf (Frm_Main.Invoice_Layout = "Template9") Then
                CrExportOptions = objXrpFilter_Temp9.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Temp9.Export()
            ElseIf (Frm_Main.Invoice_Layout = "Template_Joya") Then
                ' A business whose name matched above never reaches this layout, even if
                ' Invoice_Layout is "Template_Joya". Layout values select a report only when no
                ' business string matches.
                CrExportOptions = objXrpFilter_Joya.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Joya.Export()
            ElseIf (Frm_Main.Invoice_Layout = "Template_ObdaLor") Then
                CrExportOptions = objXrpFilter_ObdaLor.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_ObdaLor.Export()
            ElseIf (Frm_Main.Invoice_Layout = "Template_Ace") Then
                CrExportOptions = objXrpFilter_Temp_Ace.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_Temp_Ace.Export()
            ElseIf (Frm_Main.Invoice_Layout = "Template_Golden_Dream") Then
                ' The tested value is "Template_Golden_Dream", while the field is named
                ' objXrpFilter_GD. The same pair appears in the binding and viewer chains.
                CrExportOptions = objXrpFilter_GD.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter_GD.Export()

            ElseIf (Frm_Main.Invoice_Layout = "A4") Then
                ' objXrpFilter1 is the report used for the layout value "A4".
                CrExportOptions = objXrpFilter1.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                objXrpFilter1.Export()
            Else
                ' Fallback when neither business name nor layout matched. The load handler's Else
                ' binds its data to this same objXrpFilter.
                CrExportOptions = objXrpFilter.ExportOptions
                With CrExportOptions
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = CrDiskFileDestinationOptions
                    .FormatOptions = PdfRtfWordFormatOptions
                End With
                ' Worked case: Split_Flag Nothing, a Business_Name not listed above and
                ' Invoice_Layout "Letter" fail every test and end here. The load handler's Else
                ' bound the data to this same instance.
                objXrpFilter.Export()
            End If

        Catch ex As Exception
            ' The message shows the full exception text, stack trace included.
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString())

        End Try

    End Sub
    ''' <summary>
    ''' Loads the invoice rows for Frm_Main.Counter, binds them to the one report chosen, and shows
    ''' that report. The bound instance is the one Export_Invoice writes out later. Language and
    ''' layout settings are applied before any report work.
    ''' </summary>
    Private Sub Frm_Print_Invoice_Email_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs before the form is first shown, so language, layout and hover texts are in place
        ' before the viewer renders. The language switch comes first, then layout configuration,
        ' then hover translations.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' A new connection object on each load. It is only handed to the adapter's command, which
        ' opens and closes it around Fill, so the connection is not left open after this handler
        ' ends.
        con = New SqlClient.SqlConnection
        ' AppSettings.Get(0) takes the first appSettings entry by position, not by key. The
        ' connection string must therefore stay the first entry in the configuration file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Runs the single query below; Fill is its only call in this handler.
        Dim da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter()
        Dim da1 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter()
        ' The command is created empty. Connection, text and parameter are all set on it before
        ' Fill runs.
        da.SelectCommand = New SqlClient.SqlCommand()
        da.SelectCommand.Connection = con
        ' Split_Flag is read from the sales order form's checkbox when this form loads. It is only
        ' ever set to "1" here. An unchecked box leaves the field as it was, which is Nothing on a
        ' new form. The value set now also steers Export_Invoice later.
        If (Frm_Operations_Sales_Order.CB_Split_Charges.Checked) Then
            ' The form is referred to by its type name, so Visual Basic reads the checkbox of that
            ' form's default instance. Only the checked state decides whether the flag is set.
            Split_Flag = "1"
        End If
        ' Z_Invoice and Z_Invoice_Details are both limited to the same Counter. Logo and Display
        ' have no condition, so each invoice/detail row pair comes back once for every combination
        ' of Logo and Display rows. Example: one invoice row, three detail rows and one row in
        ' each of Logo and Display give three rows. Two Logo rows would give six.
        da.SelectCommand.CommandText = "select * from Z_Invoice_Details ZZ, Z_Invoice Z ,Logo,Display 
            Where Z.Counter=@Counter and ZZ.Counter =@Counter 
            "
        ' If passes "" when Counter is Nothing. AddWithValue with Nothing would leave the
        ' parameter without a value, and the command would fail. With "", the query runs and
        ' returns only rows whose Counter is empty.
        da.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        ' The query selects every column from the four tables. Z_Invoice_Details and Z_Invoice
        ' both have a Counter column, and Fill renames a duplicate column name by adding a number.
        ' Because ZZ is listed first, its column keeps the name Counter and the one from Z comes
        ' out as Counter1.
        Dim ds As DataSet3 = New DataSet3()
        ' Fill opens and closes con itself because the connection is closed when it starts, so no
        ' explicit Open is needed. All joined columns land in the one table named "Z_Invoice". The
        ' DataView below must use that same name.
        da.Fill(ds, "Z_Invoice")
        ' No Try surrounds the connection setup or Fill, so a connection or query failure leaves
        ' this handler with an exception before any report is bound or shown. An empty result
        ' gives a view with no rows, which is still bound and shown.
        objDataView = New DataView(ds.Tables("Z_Invoice"))
        ' This chain must reach the same decision as the viewer chain below and as Export_Invoice.
        ' Order: split flag, then business names, then layouts, then the default report.
        If (Split_Flag = "1") Then
            ' When Split_Flag is "1", the report for Business_Name is not bound on this load. The
            ' viewer chain below also skips that report for the same flag.
            objXrpFilter_Split_Bill.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "BRALETO") Then
            objXrpFilter_BRALETO.SetDataSource(objDataView)

        ElseIf (Frm_Main.Business_Name = "DRARIZO Jewellery") Then
            ' The business names are tested here in a different order from the export and viewer
            ' chains. Because only one string can equal Business_Name, each chain still lands on
            ' the same field.
            objXrpFilter_DRARIZO.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "SolnoRel") Then
            objXrpFilter_SolnoRel.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Lanrira Jewellery") Then
            objXrpFilter_Lanrira.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Lady Jewelry") Then
            objXrpFilter_Lady_Jewelry.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "NordeTec") Then
            objXrpFilter_NordeTec.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "ElriRex Jewelry") Then
            objXrpFilter_ElriRex.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Fenleria Quavavel Jewelry") Then
            objXrpFilter_Fenleria_Quavavel.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Crown Jewellers") Then
            objXrpFilter_CrownJewellers.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Dalmenix Jewellery") Then
            objXrpFilter_DalmenixJewellery.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Drameza Jewelry") Then
            objXrpFilter_Drameza.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Privelix El Evmera Joaillers") Then
            objXrpFilter_Evmera.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Obdevia Jewelers") Then
            objXrpFilter_Obdevia.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Le GalleTro") Then
            objXrpFilter_GalleTro.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "TorleTix") Then
            objXrpFilter_TorleTix.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "TalnoNex Jewellery") Then
            objXrpFilter_TalnoNex.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Telnolio") Then
            objXrpFilter_Telnolio.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "VelvoZa Jewelry") Then
            objXrpFilter_VelvoZa.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Dorteria Jewelry") Then
            objXrpFilter_Dorteria.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Selvibex Jewelry") Then
            ' This binding uses the same field as the export branch for this business string. The
            ' report class behind it plays no part in the choice.
            objXrpFilter_Selvibex.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Pelvaria Jewelry") Then
            objXrpFilter_Pelvaria.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Ralledor") Then
            objXrpFilter_Ralledor.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Lorviria And Sons") Then
            objXrpFilter_Lorviria.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "NorriLix Jewlery") Then
            objXrpFilter_NorriLix.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "IxbeVex Jewelry") Then
            objXrpFilter_IxbeVex.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "BrimeLia") Then
            objXrpFilter_VELTENIX.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "ValleVio Jewellery") Then
            objXrpFilter_ValleVio.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "MineVia") Then
            objXrpFilter_MineVia.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Solletix") Then
            objXrpFilter_Solletix.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Wonderland Jewelry") Then
            objXrpFilter_WonderLand.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "DranoTia Jewelry") Then
            objXrpFilter_DranoTia.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Lavalliere Jewellery") Then
            objXrpFilter_Lavalliere_Jewellery.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Callelio Bijoux") Then
            objXrpFilter_Callelio_Bijoux.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Minovia Design") Then
            objXrpFilter_Minovia_Design.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "NorsaLio") Then
            objXrpFilter_NorsaLio.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Solvilio Jewelry") Then
            objXrpFilter_Solvilio.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Teltalin Jewellery") Then
            objXrpFilter_Teltalin.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Prestige Jewelry") Then
            objXrpFilter_Prestige.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "NorsaRix") Then
            objXrpFilter_NorsaRix.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Eastern Lapidary") Then
            objXrpFilter_Eastern_Lapidary.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "DorneMex Joyas") Then
            objXrpFilter_DorneMex.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "BralaZo") Then
            objXrpFilter_BralaZo.SetDataSource(objDataView)
        ElseIf (Frm_Main.Business_Name = "Selviria Jewelry") Then
            ' This is the last business test in this chain. A Business_Name that matches none of
            ' the strings above continues into the Invoice_Layout tests below.
            objXrpFilter_Selviria.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template1") Then
            ' Worked case: an unlisted Business_Name with Invoice_Layout "Template1" gives the
            ' view to objXrpFilter_Temp1. The viewer then shows that instance, and Export_Invoice
            ' writes it.
            objXrpFilter_Temp1.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template2") Then
            objXrpFilter_Temp2.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template3") Then
            objXrpFilter_Temp3.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template4") Then
            objXrpFilter_Temp4.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template5") Then
            objXrpFilter_Temp5.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template6") Then
            objXrpFilter_Temp6.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template7") Then
            objXrpFilter_Temp7.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template8") Then
            objXrpFilter_Temp8.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template9") Then
            objXrpFilter_Temp9.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template_Joya") Then
            ' A layout report placed among the business fields, bound only when no business string
            ' matched above.
            objXrpFilter_Joya.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template_ObdaLor") Then
            objXrpFilter_ObdaLor.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template_Ace") Then
            objXrpFilter_Temp_Ace.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "Template_Golden_Dream") Then
            objXrpFilter_GD.SetDataSource(objDataView)
        ElseIf (Frm_Main.Invoice_Layout = "A4") Then
            ' Binds objXrpFilter1 when the layout value is "A4". An empty or Nothing layout skips
            ' this branch and falls into the Else.
            objXrpFilter1.SetDataSource(objDataView)
        Else
            ' Default report when nothing above matched. Export_Invoice's Else exports this same
            ' field.
            objXrpFilter.SetDataSource(objDataView)

        End If

        Dim rptSTest2 = New ReportDocument()
        ' Each ReportSource is the instance bound above, so the preview shows the data that
        ' Export_Invoice will write.
        If (Split_Flag = "1") Then
            ' ReportSource takes the same instance that SetDataSource received above. The preview
            ' therefore shows the rows from this load's query, and no other report instance is
            ' given to the viewer.
            CrystalReportViewer1.ReportSource = objXrpFilter_Split_Bill
            CrystalReportViewer1.Refresh()
            ' Refresh only repaints the viewer control, while RefreshReport asks the viewer to
            ' reload the report from its source. Every branch makes both calls in this order after
            ' setting ReportSource.
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "BRALETO") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_BRALETO
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Le GalleTro") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_GalleTro
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "TorleTix") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_TorleTix
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "TalnoNex Jewellery") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_TalnoNex
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Telnolio") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Telnolio
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "VelvoZa Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_VelvoZa
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Dorteria Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Dorteria
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Selvibex Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Selvibex
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Pelvaria Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Pelvaria
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Ralledor") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Ralledor
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Lorviria And Sons") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Lorviria
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "NorriLix Jewlery") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_NorriLix
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "IxbeVex Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_IxbeVex
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "BrimeLia") Then
            ' Uses objXrpFilter_VELTENIX for this business string, the same field that the binding
            ' branch above and Export_Invoice use.
            CrystalReportViewer1.ReportSource = objXrpFilter_VELTENIX
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "ValleVio Jewellery") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_ValleVio
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "MineVia") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_MineVia
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Solletix") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Solletix
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()

        ElseIf (Frm_Main.Business_Name = "Wonderland Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_WonderLand
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()

        ElseIf (Frm_Main.Business_Name = "DranoTia Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_DranoTia
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Lavalliere Jewellery") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Lavalliere_Jewellery
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Callelio Bijoux") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Callelio_Bijoux
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Minovia Design") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Minovia_Design
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "NorsaLio") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_NorsaLio
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Solvilio Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Solvilio
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Prestige Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Prestige
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "NorsaRix") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_NorsaRix
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Teltalin Jewellery") Then
            ' In this chain the business names come in yet another order. As in the other chains,
            ' only the field assigned for each string has to match.
            CrystalReportViewer1.ReportSource = objXrpFilter_Teltalin
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "SolnoRel") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_SolnoRel
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Lanrira Jewellery") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Lanrira
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Lady Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Lady_Jewelry
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "DRARIZO Jewellery") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_DRARIZO
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "NordeTec") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_NordeTec
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "ElriRex Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_ElriRex
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Obdevia Jewelers") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Obdevia
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Fenleria Quavavel Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Fenleria_Quavavel
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Crown Jewellers") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_CrownJewellers
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Dalmenix Jewellery") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_DalmenixJewellery
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Drameza Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Drameza
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Privelix El Evmera Joaillers") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Evmera
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "DorneMex Joyas") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_DorneMex
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Selviria Jewelry") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Selviria
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "Eastern Lapidary") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Eastern_Lapidary
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Business_Name = "BralaZo") Then
            ' This is the last business test in the viewer chain. A name that misses it goes on to
            ' the layout tests, which follow the same order as the binding chain and
            ' Export_Invoice.
            CrystalReportViewer1.ReportSource = objXrpFilter_BralaZo
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template1") Then
            ' From here the layouts are tested in the same order as in the other two chains:
            ' Template1 to Template9, then Template_Joya, Template_ObdaLor, Template_Ace,
            ' Template_Golden_Dream and A4.
            CrystalReportViewer1.ReportSource = objXrpFilter_Temp1
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template2") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Temp2
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template3") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Temp3
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template4") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Temp4
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template5") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Temp5
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()

        ElseIf (Frm_Main.Invoice_Layout = "Template6") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Temp6
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template7") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Temp7
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template8") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Temp8
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template9") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Temp9
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template_Joya") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Joya
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template_ObdaLor") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_ObdaLor
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template_Ace") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Temp_Ace
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "Template_Golden_Dream") Then
            CrystalReportViewer1.ReportSource = objXrpFilter_GD
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        ElseIf (Frm_Main.Invoice_Layout = "A4") Then
            ' Shows objXrpFilter1 for the layout value "A4", the instance that the binding chain
            ' gave the view to under the same condition.
            CrystalReportViewer1.ReportSource = objXrpFilter1
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        Else
            ' The fallback when the split flag, the business names and the layouts all failed to
            ' match. This is the instance that the binding chain's Else bound and that
            ' Export_Invoice's Else exports.
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            rptSTest2.Close()
            rptSTest2.Dispose()
        End If

    End Sub
End Class
