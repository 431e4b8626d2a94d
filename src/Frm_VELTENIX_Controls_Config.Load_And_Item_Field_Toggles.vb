' Lets the user switch item fields on or off and stores each choice both in the database and in
' the running settings on Frm_Main. Load creates the shared connection and sets every switch from
' its Frm_Main string flag. Each Click handler derives '1' or '0' from the switch's Checked value,
' updates one column of the config row whose counter equals Frm_Main.Counter, sets the matching
' flag and shows a message. The fields sql, cmd, Result and con are shared by all handlers, so
' Load must run before any click. The TG_Gold_Ounce handler sets its flag only after a row
' changes, while the others set it before the write.
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Drawing.Printing
Partial Public Class Frm_VELTENIX_Controls_Config
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every switch is loaded from the running settings in Frm_Main, not read from the database, so
    ''' the screen shows whatever those values held when it opened.
    ''' </summary>
    Private Sub Frm_VELTENIX_Controls_Config_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is translated into Frm_Main.Default_Language first. This call, the layout call
        ' and the hover step all take the whole form and run before any switch is given its value.
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ' Because the switches are set after this call and the hover step, the Checked values
        ' assigned below are the last ones written while the form loads.
        ControlCustomizer.LayoutConfigFromMain(Me)

        Call ApplyHoverTranslations(Me)

        ' The click handlers below open this connection, so it has to exist before any switch is
        ' clicked. Each click opens and closes it again.
        con = New SqlConnection
        ' Index 0 is the first appSettings entry, so this relies on the connection string staying
        ' first in the configuration file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Only the exact string "1" turns a switch on. "0", an empty string, Nothing or any other
        ' text all show it as off. The handlers in this class are wired to Click, so setting
        ' Checked here saves nothing.
        If Frm_Main.Gold_Ounce_Control = "1" Then TG_Gold_Ounce.Checked = True Else TG_Gold_Ounce.Checked = False
        ' Each line repeats the exact "1" test, so a flag such as "1 " with a trailing space, or
        ' "01", leaves its switch off. Nothing here trims or parses the value.
        If Frm_Main.Price_Per_Gram_18K_Control = "1" Then TG_Price_Per_Gram_18K.Checked = True Else TG_Price_Per_Gram_18K.Checked = False
        If Frm_Main.Ref_Number_Control = "1" Then TG_Ref_Number.Checked = True Else TG_Ref_Number.Checked = False
        If Frm_Main.Category_Control = "1" Then TG_Category.Checked = True Else TG_Category.Checked = False
        If Frm_Main.Qty_Control = "1" Then TG_Qty.Checked = True Else TG_Qty.Checked = False
        If Frm_Main.Description_Control = "1" Then TG_Description.Checked = True Else TG_Description.Checked = False
        If Frm_Main.Color_Control = "1" Then TG_Color.Checked = True Else TG_Color.Checked = False
        If Frm_Main.Size_Control = "1" Then TG_Size.Checked = True Else TG_Size.Checked = False
        If Frm_Main.Collection_Control = "1" Then TG_Collection.Checked = True Else TG_Collection.Checked = False
        If Frm_Main.Location_Control = "1" Then TG_Location.Checked = True Else TG_Location.Checked = False
        If Frm_Main.Item_Group_Control = "1" Then TG_Item_Group.Checked = True Else TG_Item_Group.Checked = False
        If Frm_Main.Origin_Control = "1" Then TG_Origin.Checked = True Else TG_Origin.Checked = False
        If Frm_Main.Brand_Control = "1" Then TG_Brand.Checked = True Else TG_Brand.Checked = False
        ' TG_Loss_Percentage_A reads this flag. Its click handler writes column Loss_Percentage_A
        ' and this same flag, but names it TG_Loss_Percentage_A_Control in its message.
        If Frm_Main.Loss_Percentage_A_Control = "1" Then TG_Loss_Percentage_A.Checked = True Else TG_Loss_Percentage_A.Checked = False
        ' The flag read here is the one TG_Labor_Gram_A_Cost_Click writes alongside column
        ' C_Labor_G_A, so a click there shows up on this switch the next time the form loads.
        If Frm_Main.Labor_Gram_A_Cost_Control = "1" Then TG_Labor_Gram_A_Cost.Checked = True Else TG_Labor_Gram_A_Cost.Checked = False
        ' TG_Labor_Gram_A_Selling is set from its own flag, separate from the cost switch above,
        ' even though both share the Labor_Gram_A stem.
        If Frm_Main.Labor_Gram_A_Selling_Control = "1" Then TG_Labor_Gram_A_Selling.Checked = True Else TG_Labor_Gram_A_Selling.Checked = False

        ' Switches named Toggle are tied to their settings only by these lines. Their numbers
        ' follow no field order, so a setting cannot be found from a toggle's number.
        If Frm_Main.External_Reference_Control = "1" Then Toggle1.Checked = True Else Toggle1.Checked = False
        ' Toggle1 to Toggle3 come first, then the list runs from Toggle49 down to Toggle29 before
        ' picking up at Toggle6, so finding a toggle means searching these lines by flag name.
        If Frm_Main.External_URL_Control = "1" Then Toggle2.Checked = True Else Toggle2.Checked = False
        If Frm_Main.Remarks_Control = "1" Then Toggle3.Checked = True Else Toggle3.Checked = False
        If Frm_Main.Tagged_Weight_A_Control = "1" Then Toggle49.Checked = True Else Toggle49.Checked = False
        If Frm_Main.Tagged_Weight_B_Control = "1" Then Toggle48.Checked = True Else Toggle48.Checked = False
        If Frm_Main.Equivalent_Gold_18K_Control = "1" Then Toggle47.Checked = True Else Toggle47.Checked = False
        If Frm_Main.Equivalent_Silver_952_Control = "1" Then Toggle46.Checked = True Else Toggle46.Checked = False
        If Frm_Main.Equivalent_Platinum_Control = "1" Then Toggle45.Checked = True Else Toggle45.Checked = False
        If Frm_Main.Cost_Raw_Material_Control = "1" Then Toggle44.Checked = True Else Toggle44.Checked = False
        If Frm_Main.Stones_Control = "1" Then Toggle43.Checked = True Else Toggle43.Checked = False
        If Frm_Main.Polish_Control = "1" Then Toggle42.Checked = True Else Toggle42.Checked = False
        If Frm_Main.Settings_Control = "1" Then Toggle41.Checked = True Else Toggle41.Checked = False
        If Frm_Main.Overall_Cost_Control = "1" Then Toggle40.Checked = True Else Toggle40.Checked = False
        If Frm_Main.Labor_Control = "1" Then Toggle39.Checked = True Else Toggle39.Checked = False
        If Frm_Main.Other1_Control = "1" Then Toggle38.Checked = True Else Toggle38.Checked = False
        If Frm_Main.Other2_Control = "1" Then Toggle37.Checked = True Else Toggle37.Checked = False
        If Frm_Main.Other3_Control = "1" Then Toggle36.Checked = True Else Toggle36.Checked = False
        If Frm_Main.Other4_Control = "1" Then Toggle35.Checked = True Else Toggle35.Checked = False
        If Frm_Main.Other5_Control = "1" Then Toggle34.Checked = True Else Toggle34.Checked = False
        If Frm_Main.Other6_Control = "1" Then Toggle33.Checked = True Else Toggle33.Checked = False
        If Frm_Main.Other7_Control = "1" Then Toggle32.Checked = True Else Toggle32.Checked = False
        If Frm_Main.Shopify_Icon_Control = "1" Then Toggle31.Checked = True Else Toggle31.Checked = False
        If Frm_Main.Image1_Control = "1" Then Toggle30.Checked = True Else Toggle30.Checked = False
        If Frm_Main.Technical_Image_Control = "1" Then Toggle29.Checked = True Else Toggle29.Checked = False
        If Frm_Main.Margin_Percentage_Inc_Control = "1" Then Toggle6.Checked = True Else Toggle6.Checked = False
        If Frm_Main.Default_Disc_Control = "1" Then Toggle7.Checked = True Else Toggle7.Checked = False
        If Frm_Main.Appraisal_Valuation_Details_Control = "1" Then Toggle10.Checked = True Else Toggle10.Checked = False
        If Frm_Main.Purpose_For_Valuation_Remarks_Control = "1" Then Toggle11.Checked = True Else Toggle11.Checked = False
        If Frm_Main.Total_Carats_Control = "1" Then Toggle12.Checked = True Else Toggle12.Checked = False
        If Frm_Main.Stones_Selling_Control = "1" Then Toggle13.Checked = True Else Toggle13.Checked = False
        If Frm_Main.Labor_Selling_Control = "1" Then Toggle14.Checked = True Else Toggle14.Checked = False
        If Frm_Main.Overall_Selling_Control = "1" Then Toggle15.Checked = True Else Toggle15.Checked = False
        ' Toggle16 to Toggle28 match the handlers Toggle16_Click to Toggle28_Click, which write
        ' these same flags. The next load therefore shows what was last clicked in this session,
        ' even if the database row was not found.
        If Frm_Main.Total_Cost_Control = "1" Then Toggle16.Checked = True Else Toggle16.Checked = False
        If Frm_Main.Total_Stones_Control = "1" Then Toggle17.Checked = True Else Toggle17.Checked = False
        If Frm_Main.Total_Services_Control = "1" Then Toggle18.Checked = True Else Toggle18.Checked = False
        If Frm_Main.T_Selling_Control = "1" Then Toggle19.Checked = True Else Toggle19.Checked = False
        If Frm_Main.Total_Qty_Control = "1" Then Toggle20.Checked = True Else Toggle20.Checked = False
        If Frm_Main.Fixed_Cost_Price_Control = "1" Then Toggle21.Checked = True Else Toggle21.Checked = False
        If Frm_Main.Fixed_Selling_Price_Control = "1" Then Toggle22.Checked = True Else Toggle22.Checked = False
        If Frm_Main.Stone_Other_Details_Control = "1" Then Toggle23.Checked = True Else Toggle23.Checked = False
        If Frm_Main.Gold_Control = "1" Then Toggle24.Checked = True Else Toggle24.Checked = False
        If Frm_Main.Hide_Weight_Gold_On_Label_Control = "1" Then Toggle25.Checked = True Else Toggle25.Checked = False
        If Frm_Main.Hide_Price_On_Label_Control = "1" Then Toggle26.Checked = True Else Toggle26.Checked = False
        If Frm_Main.Label_Template2_Control = "1" Then Toggle27.Checked = True Else Toggle27.Checked = False
        If Frm_Main.Print_Data_Sheet_Control = "1" Then Toggle28.Checked = True Else Toggle28.Checked = False
        ' Toggle5 and Toggle4 are read from stock_type_Control and import_icon_Control. Their
        ' click handlers write those flags and the columns stock_type and import_icon.
        If Frm_Main.stock_type_Control = "1" Then Toggle5.Checked = True Else Toggle5.Checked = False
        If Frm_Main.import_icon_Control = "1" Then Toggle4.Checked = True Else Toggle4.Checked = False


    End Sub

    ''' <summary>
    ''' The value written is always the opposite of the Checked value read here. Checked is taken as
    ''' the state before this click takes effect, so False means the switch is being turned on and
    ''' '1' is stored.
    ''' </summary>
    Private Sub TG_Gold_Ounce_Click(sender As Object, e As EventArgs) Handles TG_Gold_Ounce.Click
        ' Holds '1' or '0' until ExecuteNonQuery returns, because the Frm_Main flag is assigned
        ' from it inside the Try block rather than in the branches.
        Dim newValue As String
        ' With the switch on, Checked reads True and the Else branch runs: '0' goes to the column,
        ' Result becomes "Disabled" and newValue becomes "0".
        If TG_Gold_Ounce.Checked = False Then
            ' The value is quoted as text to match the "1"/"0" strings held in Frm_Main. The
            ' column name is fixed in the statement, and only the record key is a parameter.
            sql = "Update VELTENIX_Controls_Config Set Gold_Ounce='1' where counter=@counter "
            ' Result is a class field that only the message at the end of this handler reads, and
            ' every other handler overwrites it on its own click.
            Result = "Enabled"
            ' The running setting changes only after the database write has updated a row, and
            ' the connection is closed even when Open or ExecuteNonQuery throws.
            newValue = "1"

        Else
            sql = "Update VELTENIX_Controls_Config Set Gold_Ounce='0' where counter=@counter "
            Result = "Disabled"
            newValue = "0"

        End If


        ' sql, cmd, Result and con are not declared in this handler, so every click replaces
        ' whatever they held from the previous one.
        cmd = New SqlCommand(sql, con)
        ' Appending "" passes Counter as a string and turns Nothing into an empty string. The row
        ' count from ExecuteNonQuery decides whether the running setting changes. If no row has
        ' this counter, nothing is stored and the setting stays, though the message still reports the new state.
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        ' If Open throws, Finally still closes the connection and the exception then leaves the
        ' handler, so neither the flag nor the message is reached.
        Try
            con.Open()
            ' Any count above zero is accepted, so a counter matching two rows updates both and
            ' sets the flag once.
            If cmd.ExecuteNonQuery() > 0 Then Frm_Main.Gold_Ounce_Control = newValue
        Finally
            ' Every other handler calls con.Open on this same connection, and SqlConnection.Open
            ' throws if it is already open, so the connection has to be closed on every path.
            con.Close()
        End Try
        ' The text shows the setting and its new state, for example "Gold_Ounce_Control Enabled !"
        ' when the switch was off before the click.
        Call LocalizedMsgBox("Gold_Ounce_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Like the gold ounce switch, the stored value is the inverse of Checked as read at the click.
    ''' Here the running setting changes before the write.
    ''' </summary>
    Private Sub TG_Price_Per_Gram_18K_Click(sender As Object, e As EventArgs) Handles TG_Price_Per_Gram_18K.Click
        If TG_Price_Per_Gram_18K.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Price_Per_Gram_18K='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Price_Per_Gram_18K_Control = "1"
        Else
            ' With Checked True the column gets '0', and the Frm_Main flag is set to match on the
            ' very next line, before any database call.
            sql = "Update VELTENIX_Controls_Config Set Price_Per_Gram_18K='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Price_Per_Gram_18K_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        ' Here Open sits before Try. If it throws, Finally is skipped, the exception leaves the
        ' handler, the flag already set above keeps its new value and no message appears.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' For example, "Price_Per_Gram_18K_Control Disabled !" after a click on a switch that was
        ' on. The column name in the statement is the flag name without _Control.
        Call LocalizedMsgBox("Price_Per_Gram_18K_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Writes column Ref_Number and flag Ref_Number_Control, the flag Load reads into
    ''' TG_Ref_Number, so this click decides the switch's state the next time the form opens.
    ''' </summary>
    Private Sub TG_Ref_Number_Click(sender As Object, e As EventArgs) Handles TG_Ref_Number.Click
        If TG_Ref_Number.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Ref_Number='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Ref_Number_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Ref_Number='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Ref_Number_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Ref_Number_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Column Category and flag Category_Control. A click on a switch that was off stores '1' and
    ''' shows "Category_Control Enabled !".
    ''' </summary>
    Private Sub TG_Category_Click(sender As Object, e As EventArgs) Handles TG_Category.Click
        If TG_Category.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Category='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Category_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Category='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Category_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Category_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Column Qty and flag Qty_Control. The two branches differ only in the quoted digit, the
    ''' Result word and the flag value.
    ''' </summary>
    Private Sub TG_Qty_Click(sender As Object, e As EventArgs) Handles TG_Qty.Click
        If TG_Qty.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Qty='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Qty_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Qty='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Qty_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            ' The row count is not checked here, so a counter with no matching row leaves the
            ' table as it was while Qty_Control has already changed.
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Qty_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Column Description and flag Description_Control. The column, the flag and the message label
    ''' are three separate literals that must be kept in step by hand.
    ''' </summary>
    Private Sub TG_Description_Click(sender As Object, e As EventArgs) Handles TG_Description.Click
        If TG_Description.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Description='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Description_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Description='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Description_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Description_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Column Color and flag Color_Control, read by Load into TG_Color.
    ''' </summary>
    Private Sub TG_Color_Click(sender As Object, e As EventArgs) Handles TG_Color.Click
        If TG_Color.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Color='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Color_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Color='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Color_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Color_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Column Size and flag Size_Control. With Checked True the statement sets Size='0' and the
    ''' message reads "Size_Control Disabled !".
    ''' </summary>
    Private Sub TG_Size_Click(sender As Object, e As EventArgs) Handles TG_Size.Click
        If TG_Size.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Size='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Size_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Size='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Size_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Size_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Column Collection and flag Collection_Control, read by Load into TG_Collection.
    ''' </summary>
    Private Sub TG_Collection_Click(sender As Object, e As EventArgs) Handles TG_Collection.Click
        If TG_Collection.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Collection='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Collection_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Collection='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Collection_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Collection_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Column Location and flag Location_Control, read by Load into TG_Location.
    ''' </summary>
    Private Sub TG_Location_Click(sender As Object, e As EventArgs) Handles TG_Location.Click
        If TG_Location.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Location='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Location_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Location='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Location_Control = "0"
        End If


        ' A new command is built on the one shared connection for every click, replacing the cmd
        ' left by whichever handler ran last.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Location_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Column Item_Group and flag Item_Group_Control, read by Load into TG_Item_Group.
    ''' </summary>
    Private Sub TG_Item_Group_Click(sender As Object, e As EventArgs) Handles TG_Item_Group.Click
        If TG_Item_Group.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Item_Group='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Item_Group_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Item_Group='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Item_Group_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Item_Group_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Column Origin and flag Origin_Control, read by Load into TG_Origin.
    ''' </summary>
    Private Sub TG_Origin_Click(sender As Object, e As EventArgs) Handles TG_Origin.Click
        If TG_Origin.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Origin='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Origin_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Origin='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Origin_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Origin_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Column Brand and flag Brand_Control, read by Load into TG_Brand.
    ''' </summary>
    Private Sub TG_Brand_Click(sender As Object, e As EventArgs) Handles TG_Brand.Click
        If TG_Brand.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Brand='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Brand_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Brand='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Brand_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The message is shown only after Finally has closed the connection, so the connection is
        ' not held open while the dialog waits for the user.
        Call LocalizedMsgBox("Brand_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' The column, the Frm_Main field and the toggle all share the Loss_Percentage_A stem, but the
    ''' message text below uses its own label. Renaming one of them does not rename the others.
    ''' </summary>
    Private Sub TG_Loss_Percentage_A_Click(sender As Object, e As EventArgs) Handles TG_Loss_Percentage_A.Click
        ' Checked False stores '1' and the message becomes "TG_Loss_Percentage_A_Control Enabled
        ' !". It is the only message in this file whose label carries the TG_ prefix.
        If TG_Loss_Percentage_A.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Loss_Percentage_A='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Loss_Percentage_A_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Loss_Percentage_A='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Loss_Percentage_A_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("TG_Loss_Percentage_A_Control " & Result & " !")
    End Sub

    ''' <summary>
    ''' Load sets TG_Labor_Gram_A_Cost from the flag this handler writes, so the switch and column
    ''' C_Labor_G_A meet only through Labor_Gram_A_Cost_Control.
    ''' </summary>
    Private Sub TG_Labor_Gram_A_Cost_Click(sender As Object, e As EventArgs) Handles TG_Labor_Gram_A_Cost.Click
        If TG_Labor_Gram_A_Cost.Checked = False Then
            ' This column is C_Labor_G_A, while the Frm_Main field is Labor_Gram_A_Cost_Control.
            ' The two names cannot be built from each other, so both must be changed together.
            sql = "Update VELTENIX_Controls_Config Set C_Labor_G_A='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Labor_Gram_A_Cost_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set C_Labor_G_A='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Labor_Gram_A_Cost_Control = "0"
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The message names the flag, so the user sees "Labor_Gram_A_Cost_Control Enabled !"
        ' although the column that changed is C_Labor_G_A.
        Call LocalizedMsgBox("Labor_Gram_A_Cost_Control " & Result & " !")
    End Sub



End Class
