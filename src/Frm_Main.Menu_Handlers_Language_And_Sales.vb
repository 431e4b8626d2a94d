' Connects Frm_Main's menu items, labels and buttons to the rest of the program, mostly by calling
' Show on another form by its name, and holds a few handlers with logic of their own. Before some
' forms are shown, a Receiver text is set on that form. The consignment buttons choose between
' consignment and quotation forms using the shared Consignment and Quotation flags. There are two
' sets of language items: one stores Default_Language and passes it to SwitchLanguage, and the
' other drives SetHoverLanguage and ApplyHoverTranslations and stores Default_Language_Hover. The
' template list reloads the layout through the shared Layout_Template_ID, the discount box derives
' a checked selling price, and GetWifiIPv4 looks for an IPv4 address on a running wireless
' adapter.
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Web
Imports SyriLix.Cls_Other_Functions

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form


    Private Sub StonesTreatmentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StonesTreatmentToolStripMenuItem.Click
        ' When Show is called through a form's class name, Visual Basic uses that form's default
        ' instance, so a second click while the form is open shows the same form rather than a new
        ' copy.
        Frm_Setup_Stone_Treatment.Show()
    End Sub

    Private Sub ClientsWishlistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientsWishlistToolStripMenuItem.Click
        ' Receiver is set before Show so the value is already in place on the shared instance when
        ' the lookup form appears.
        Frm_LookUp.Receiver = "Client Wishlist"
        Frm_LookUp.Show()
    End Sub

    Private Sub L_New_Orders_DoubleClick(sender As Object, e As EventArgs) Handles L_New_Orders.DoubleClick
        Frm_Reports_Torrinia_New_Orders.Show()
    End Sub

    Private Sub GoldDismantlongLossReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldDismantlongLossReportToolStripMenuItem.Click
        Frm_Reports_Gold_Dismantling_Loss.Show()
    End Sub

    Private Sub RFIDControllerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RFIDControllerToolStripMenuItem.Click
        Frm_VELTENIX_RFID_Connector.Show()
    End Sub

    Private Sub Other3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Setup_Other3.Click
        Frm_Setup_Other3.Show()

    End Sub


    Private Sub L_Anniversary_Click(sender As Object, e As EventArgs) Handles L_Anniversary.Click

    End Sub

    Private Sub ClientsAnniversariesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientsAnniversariesToolStripMenuItem.Click
        Frm_Reports_Clients_Anniversary.Show()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Frm_Setup_Anniversary_Type.Show()

    End Sub

    Private Sub AllSupplierStatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllSupplierStatementToolStripMenuItem.Click
        Frm_Accounts_Suppliers_Statement.Show()
    End Sub

    Private Sub ControlsConfigToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ControlsConfigToolStripMenuItem.Click
        Frm_VELTENIX_Controls_Config.Show()
    End Sub

    Private Sub MI_Setup_Other2_Click(sender As Object, e As EventArgs) Handles MI_Setup_Other2.Click
        Frm_Setup_Other2.Show()
    End Sub

    Private Sub MI_Setup_Other1_Click(sender As Object, e As EventArgs) Handles MI_Setup_Other1.Click
        Frm_Setup_Other1.Show()
    End Sub

    Private Sub RFIDInventoryValidationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RFIDInventoryValidationToolStripMenuItem.Click
        Frm_Operations_Inventory_Validation_RFID.Show()
    End Sub

    Private Sub TransferGemsBetweenParcelsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransferGemsBetweenParcelsToolStripMenuItem.Click
        Frm_Operations_Inventory_Maintenance_Transfer_Gems_Parcels.Show()
    End Sub

    Private Sub InventoryValidationArchiveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryValidationArchiveToolStripMenuItem.Click
        Frm_Operations_Inventory_Validation_Archive.Show()
    End Sub


    Private Sub ArabicToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ArabicToolStripMenuItem1.Click
        ' The hover language is set first, then ApplyHoverTranslations runs on Me so this form's
        ' controls are updated at once, and Default_Language_Hover keeps the chosen code
        ' afterwards. Each hover language item below repeats these three steps with its own code.
        SetHoverLanguage("ar")
        ApplyHoverTranslations(Me)
        Default_Language_Hover = "ar"
    End Sub

    Private Sub PortugueseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PortugueseToolStripMenuItem.Click
        SetHoverLanguage("po")
        ApplyHoverTranslations(Me)
        Default_Language_Hover = "po"
    End Sub

    ''' <summary>
    ''' Walks the adapters in the order NetworkInterface.GetAllNetworkInterfaces returns them and
    ''' returns the first IPv4 address of the first Wi-Fi adapter that is up and has one. An up
    ''' Wi-Fi adapter with only IPv6 addresses is passed over and the search continues. Wired and
    ''' loopback adapters are never examined.
    ''' </summary>
    Private Function GetWifiIPv4() As String

        Dim interfaces = NetworkInterface.GetAllNetworkInterfaces()

        For Each iface In interfaces
            ' Both tests must hold, so an adapter of type Wireless80211 that is down, for example
            ' with Wi-Fi switched off, is skipped.
            If iface.NetworkInterfaceType = NetworkInterfaceType.Wireless80211 AndAlso iface.OperationalStatus = OperationalStatus.Up Then

                Dim ipProps = iface.GetIPProperties()

                For Each ua In ipProps.UnicastAddresses
                    ' InterNetwork is IPv4. InterNetworkV6 entries are ignored, so a link-local
                    ' IPv6 address is never returned.
                    If ua.Address.AddressFamily = AddressFamily.InterNetwork Then
                        Return ua.Address.ToString()
                    End If
                Next

            End If
        Next

        ' When nothing matches, a readable message is returned instead of Nothing, so a caller
        ' that needs to tell success from failure must compare against this exact text.
        Return "Wi-Fi IPv4 Not Found"
    End Function

    Private Sub IndosianToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IndosianToolStripMenuItem.Click
        SetHoverLanguage("id")
        ApplyHoverTranslations(Me)
        Default_Language_Hover = "id"
    End Sub

    Private Sub DutchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DutchToolStripMenuItem.Click
        SetHoverLanguage("du")
        ApplyHoverTranslations(Me)
        Default_Language_Hover = "du"
    End Sub

    Private Sub ItalianToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ItalianToolStripMenuItem1.Click
        SetHoverLanguage("it")
        ApplyHoverTranslations(Me)
        Default_Language_Hover = "it"
    End Sub

    Private Sub SpanishToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SpanishToolStripMenuItem1.Click
        SetHoverLanguage("es")
        ApplyHoverTranslations(Me)
        Default_Language_Hover = "es"
    End Sub

    Private Sub FrenchToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FrenchToolStripMenuItem1.Click
        SetHoverLanguage("fr")
        ApplyHoverTranslations(Me)
        Default_Language_Hover = "fr"
    End Sub

    Private Sub EnglishToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem1.Click
        SetHoverLanguage("en")
        ApplyHoverTranslations(Me)
        Default_Language_Hover = "en"
    End Sub

    Private Sub NoneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NoneToolStripMenuItem.Click
        SetHoverLanguage("")
        ApplyHoverTranslations(Me)
        Default_Language_Hover = ""
    End Sub

    Private Sub L_Scheduled_Messages_Click(sender As Object, e As EventArgs) Handles L_Scheduled_Messages.Click

    End Sub

    Private Sub GoldFixingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldFixingToolStripMenuItem.Click
        Frm_Operations_Gold_Fixing.Show()
    End Sub

    Private Sub PriceChangeHistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PriceChangeHistoryToolStripMenuItem.Click
        Frm_Reports_Price_Change_History.Show()
    End Sub

    Private Sub RevenueShareListingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RevenueShareListingToolStripMenuItem.Click
        Frm_Setup_Revenue_Share_Listing.Show()
    End Sub

    Private Sub EmployeeWorkLoggingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmployeeWorkLoggingToolStripMenuItem.Click
        Frm_Operations_Employee_Work_Logging.Show()
    End Sub

    Private Sub AppraisalDetailsTemplateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AppraisalDetailsTemplateToolStripMenuItem.Click
        Frm_Setup_Appraisal_Details.Show()
    End Sub

    Private Sub PortogueseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PortogueseToolStripMenuItem.Click
        ' Default_Language is stored before SwitchLanguage runs on this form, and that same
        ' variable is passed in, so the stored setting and the applied language always match. The
        ' other Default_Language items below follow the same two steps with their own codes.
        Default_Language = "po"
        SwitchLanguage(Me, Default_Language)
    End Sub

    Private Sub ImportInventoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportInventoryToolStripMenuItem.Click
        Frm_Import_Excel.Show()
    End Sub

    Private Sub ExportInventoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportInventoryToolStripMenuItem.Click
        Frm_Operations_Inventory_Export_Items.Show()
    End Sub

    Private Sub FundsToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles MI_Tools_Funds.Click
        Frm_Setup_Funds.Show()
    End Sub

    Private Sub ItemListManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemListManagementToolStripMenuItem.Click
        Frm_Setup_List_Management.Show()
    End Sub

    Private Sub CategoryExcludeListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CategoryExcludeListToolStripMenuItem.Click
        Frm_Setup_Category_Exclude_List.Show()
    End Sub

    Private Sub UpdateDateTimeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Change_Date_Time.Click
        Frm_Operations_Adjustment_Update_Date_Time.Show()
    End Sub

    Private Sub LoyaltyPointsAdjustmentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoyaltyPointsAdjustmentToolStripMenuItem.Click
        Frm_Operations_Adjustment_Customer_Loyalty_Points.Show()
    End Sub

    Private Sub B_Sales_Return_Click(sender As Object, e As EventArgs) Handles B_Sales_Return.Click
        ' The invoice lookup gets its Receiver of "RETURN" before Show, just as the lookup forms
        ' above receive theirs.
        Frm_lookUp_Invoice.receiver = "RETURN"
        Frm_lookUp_Invoice.Show()
    End Sub

    Private Sub B_Consignment_New_Click(sender As Object, e As EventArgs) Handles B_Consignment_New.Click
        ' The flags are compared as the text "1". Consignment is tested first, so when both flags
        ' are "1" the consignment form is chosen, and when neither is "1" the click does nothing.
        ' The Open and Actions buttons below test the flags in the same order.
        If Consignment = "1" Then
            Frm_Operations_Consignment_Order.Receiver = "New Order"
            Frm_Operations_Consignment_Order.Show()
        ElseIf Quotation = "1" Then
            Frm_Operations_Quotation_Order.Receiver = "New Order"
            Frm_Operations_Quotation_Order.Show()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both the toolbar button and the sales simulation menu item, so either
    ''' opens the same form.
    ''' </summary>
    Private Sub B_SALES_SIMULATION_Click(sender As Object, e As EventArgs) Handles B_SALES_SIMULATION.Click, MI_Operations_Sales_Sales_Simulation.Click
        Frm_Operations_Sales_Simulation.Show()
    End Sub

    Private Sub B_Consignment_Open_Click(sender As Object, e As EventArgs) Handles B_Consignment_Open.Click
        If Consignment = "1" Then
            Frm_Lookup_Consignement_Orders.Show()
        ElseIf Quotation = "1" Then
            Frm_Lookup_Quotation_Orders.Show()
        End If
    End Sub

    Private Sub B_Consignment_Actions_Click(sender As Object, e As EventArgs) Handles B_Consignment_Actions.Click
        If Consignment = "1" Then
            Frm_Operations_Consignment_Orders_Actions.Show()
        ElseIf Quotation = "1" Then
            Frm_LookUp_Quotation.Show()
        End If
    End Sub

    Private Sub B_Sales_Open_Orders_Click(sender As Object, e As EventArgs) Handles B_Sales_Open_Orders.Click
        Frm_LookUp_Orders.Show()
    End Sub

    Private Sub B_Sales_New_Click(sender As Object, e As EventArgs) Handles B_Sales_New.Click
        ' Receiver is set to "New Order" before Show, the same text the consignment and quotation
        ' order forms receive from B_Consignment_New.
        Frm_Operations_Sales_Order.Receiver = "New Order"
        Frm_Operations_Sales_Order.Show()
    End Sub

    Private Sub AlloySetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlloySetupToolStripMenuItem.Click
        Frm_Setup_Alloy.Show()
    End Sub

    Private Sub InventoryGoldReplacementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryGoldReplacementToolStripMenuItem.Click
        Frm_Reports_Inventory_Gold_Replacement.Show()
    End Sub

    Private Sub ItemGroupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemGroupToolStripMenuItem.Click
        Frm_Setup_Item_Group.Show()
    End Sub

    Private Sub IndonesianToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IndonesianToolStripMenuItem.Click
        Default_Language = "in"
        SwitchLanguage(Me, Default_Language)
    End Sub

    Private Sub DanishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DanishToolStripMenuItem.Click
        Default_Language = "du"
        SwitchLanguage(Me, Default_Language)
    End Sub

    Private Sub ItalianToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItalianToolStripMenuItem.Click
        Default_Language = "it"
        SwitchLanguage(Me, Default_Language)
    End Sub

    Private Sub BrandToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BrandToolStripMenuItem.Click
        Frm_Setup_Brand.Show()
    End Sub

    Private Sub T_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Discount.TextChanged
        ' Runs only when the discount text changes, so editing T_Selling_Price alone leaves the
        ' result box unchanged until the discount box is edited again. Whitespace-only text passes
        ' this non-empty test but then fails TryParse and clears the result.
        If T_Discount.Text <> "" And T_Selling_Price.Text <> "" Then
            ' The boxes' text is parsed as numbers using the current culture. For
            ' example, a selling price of 200 with a discount of 15 gives 200 - (15 * 0.01 * 200)
            ' = 170. Non-numeric text in either box clears the result box.
            Dim discount As Double
            Dim price As Double
            ' No range is enforced. A discount of 150 on a price of 200 gives 200 - 300 = -100,
            ' and a negative discount raises the price.
            If Double.TryParse(T_Discount.Text, discount) AndAlso Double.TryParse(T_Selling_Price.Text, price) Then
                ' The Double result becomes text through implicit conversion, which uses the
                ' current culture, so the decimal separator follows that culture.
                T_Check_Selling_Price.Text = price - (discount * 0.01 * price)
            Else
                T_Check_Selling_Price.Clear()
            End If
        Else
            T_Check_Selling_Price.Clear()
        End If
    End Sub

    Private Sub PriceRangesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PriceRangesToolStripMenuItem.Click
        Frm_Setup_Price_Range.Show()
    End Sub

    Private Sub CB_Template_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Template.SelectedIndexChanged
        ' The current Layout_Template_ID is kept so that a failed load can restore it.
        Dim previousTemplateID = Layout_Template_ID
        Try


            ' The layout is loaded only once Load_Form_Finished is "1". Because And does not
            ' short-circuit, SelectedItem("ID") is read even before that, and an empty selection
            ' throws into the Catch.
            If CB_Template.SelectedItem("ID").ToString <> "" And Load_Form_Finished = "1" Then

                ' The shared Layout_Template_ID is set before the layout loader is called, because
                ' the loader takes no argument.
                Layout_Template_ID = CB_Template.SelectedItem("ID").ToString

                Load_VELTENIX_Layout_Config()

            End If
        Catch ex As Exception
            ' With no item selected (the login binding the list or picking an unlisted ID) there
            ' is no layout to report on.
            If CB_Template.SelectedItem IsNot Nothing Then
                ' If the previous ID was 3 and loading template 5 fails, Layout_Template_ID goes
                ' back to 3 so later code sees the template that was last in effect, and then the
                ' error text is shown.
                Layout_Template_ID = previousTemplateID
                MsgBox(ex.Message)
            End If
        End Try
    End Sub

    Private Sub AdminLayoutCustomizationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminLayoutCustomizationToolStripMenuItem.Click
        Frm_Admin_Layout_Customization.Show()
    End Sub

    Private Sub ArabicToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArabicToolStripMenuItem.Click
        Default_Language = "ar"
        SwitchLanguage(Me, Default_Language)
    End Sub

    Private Sub SpanishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpanishToolStripMenuItem.Click
        Default_Language = "es"
        SwitchLanguage(Me, Default_Language)
    End Sub

    Private Sub FrenchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrenchToolStripMenuItem.Click
        Default_Language = "fr"
        SwitchLanguage(Me, Default_Language)
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        Default_Language = "en"
        SwitchLanguage(Me, Default_Language)
    End Sub

    Private Sub ConfigurationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfigurationToolStripMenuItem.Click
        Frm_VELTENIX_APP_CONFIG.Show()
    End Sub

    Private Sub MaintenanceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MaintenanceToolStripMenuItem.Click
        Frm_VELTENIX_APP_Maintenance.Show()

    End Sub

    Private Sub SwitchArabicToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SwitchArabicToolStripMenuItem.Click

    End Sub

    Private Sub Button3_Click_2(sender As Object, e As EventArgs) Handles Button3.Click
        Frm_Operations_Orders.Show()
    End Sub
End Class
