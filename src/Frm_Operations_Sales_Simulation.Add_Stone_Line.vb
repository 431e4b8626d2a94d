' Adds one stone line to the current sales simulation when B_ADD is clicked: four inputs are
' checked for being non-empty, the row is inserted into Sales_Simulation_Details through the
' shared con and cmd, Load_Stone_Details is called, and the inputs are cleared. Day, order and
' counter values are read from Frm_Main at click time.
Partial Public Class Frm_Operations_Sales_Simulation
    Inherits System.Windows.Forms.Form

    Private Sub B_ADD_Click(sender As Object, e As EventArgs) Handles B_ADD.Click
        ' Only an empty string stops the add; whitespace or non-numeric text passes, and
        ' T_Stones_Total_Price is not checked at all.
        If CB_Stone_Type.Text = "" Then
            Call LocalizedMsgBox("Stone Type is mandatory")
            Exit Sub
        End If

        If T_Carat.Text = "" Then
            Call LocalizedMsgBox("Carat is mandatory")
            Exit Sub
        End If

        If T_NStones.Text = "" Then
            Call LocalizedMsgBox("Number Of Stones is mandatory")
            Exit Sub
        End If

        If T_Price_Per_Carat.Text = "" Then
            Call LocalizedMsgBox("Price Per Carat is mandatory")
            Exit Sub
        End If

            sql = " Insert into Sales_Simulation_Details (Entry_Date,SS_ID,Delete_Flag,Counter,Operation_Day,Operation_Day_Order_ID,
                    Stone_Type,Carat,Number_Of_Stones,Price_Per_Carat,Stones_Total_Price)
                Values (@Entry_Date,@SS_ID,@Delete_Flag,@Counter,@Operation_Day,@Operation_Day_Order_ID,
            @Stone_Type,@Carat,@Number_Of_Stones,@Price_Per_Carat,@Stones_Total_Price
           ); SELECT SCOPE_IDENTITY()"
            cmd = New SqlClient.SqlCommand(sql, con)
            ' Every value is sent as text, so carat, count and prices reach the table exactly as
            ' typed, with no parsing here.
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.Parameters.Add("@SS_ID", SqlDbType.VarChar).Value = SS_ID
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "0"
            cmd.Parameters.Add("@Operation_Day", SqlDbType.VarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@Operation_Day_Order_ID", SqlDbType.VarChar).Value = Frm_Main.Operation_Day_Order_ID
            cmd.Parameters.Add("@Counter", SqlDbType.VarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@Stone_Type", SqlDbType.VarChar).Value = CB_Stone_Type.Text
            cmd.Parameters.Add("@Carat", SqlDbType.VarChar).Value = T_Carat.Text
            cmd.Parameters.Add("@Number_Of_Stones", SqlDbType.VarChar).Value = T_NStones.Text
            cmd.Parameters.Add("@Price_Per_Carat", SqlDbType.VarChar).Value = T_Price_Per_Carat.Text
            cmd.Parameters.Add("@Stones_Total_Price", SqlDbType.VarChar).Value = T_Stones_Total_Price.Text
            ' Open sits outside the Try, so the Close in Finally runs only once the connection has
            ' opened.
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            ' An exception from the insert leaves the method before this point, so the reload and
            ' the clearing below happen only after a successful insert.
            Call Load_Stone_Details()

            CB_Stone_Type.Text = ""
            T_Carat.Clear()
            T_NStones.Clear()
            T_Price_Per_Carat.Clear()
            T_Stones_Total_Price.Clear()

    End Sub


End Class
