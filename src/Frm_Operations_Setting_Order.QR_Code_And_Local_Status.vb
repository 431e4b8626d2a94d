' Shows an order's tracking on the form: a QR code for the public tracking page, a grid of the
' order's five status stages, and a red or green post-status panel. Both methods key on S_PID and
' Frm_Main.Business_Name, which must be set beforehand. They share the form-level sql, cmd, adp
' and con fields, and each query opens and closes con itself. Failures are caught and ignored.
Partial Public Class Frm_Operations_Setting_Order
    Inherits System.Windows.Forms.Form

#Region "QR Code"
    Public Sub Load_QR_Code()
        ' The shop name is escaped so spaces or ampersands cannot break the query string; for
        ' example "A&B" becomes "A%26B".
        MyURLLINK = "http://shopstatus.example/track.aspx?Shop_Name=" & Uri.EscapeDataString(If(Frm_Main.Business_Name, "")) & "&Order_Number=" & S_PID
        Try
            MyURLLINK = Cls_Other_Functions.ShrinkURL(MyURLLINK)
        Catch ex As Exception
            ' If shortening throws, the full-length link is rebuilt so the QR code still encodes
            ' the tracking address.
            MyURLLINK = "http://shopstatus.example/track.aspx?Shop_Name=" & Uri.EscapeDataString(If(Frm_Main.Business_Name, "")) & "&Order_Number=" & S_PID
        End Try
        Try
            ' An empty result from ShrinkURL clears the picture instead of encoding an empty
            ' string.
            If MyURLLINK = "" Then
                PB_QR_CODE.Load(Nothing)
            Else
                Dim qrGenerator = New QRCoder.QRCodeGenerator()
                ' ECC level Q lets roughly a quarter of the code be damaged and still scan;
                ' GetGraphic(20) draws each module 20 pixels wide.
                Dim qrCodeData As QRCoder.QRCodeData = qrGenerator.CreateQrCode(MyURLLINK, QRCoder.QRCodeGenerator.ECCLevel.Q)
                Dim qrCode = New QRCoder.QRCode(qrCodeData)
                Dim qrCodeImage = qrCode.GetGraphic(20)
                PB_QR_CODE.Image = qrCodeImage
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Status"
    Public Sub Load_Local_Status_Grid()
        Try
            ' Unpivots the five Status/Flag column pairs of the matching tracking row into five
            ' name/flag rows, so the grid lists stages vertically.
            sql = "Select Status1 as [Name], Status1_Flag as [Status] From Tracking_Details
            Where Order_Number = @Order_Number and Shop_Name = @Shop_Name 
             Union All Select Status2 , Status2_Flag as [Status] From Tracking_Details
            Where Order_Number = @Order_Number and Shop_Name = @Shop_Name 
  Union All Select Status3 , Status3_Flag as [Status] From Tracking_Details
            Where Order_Number = @Order_Number and Shop_Name = @Shop_Name 
  Union All Select Status4 , Status4_Flag as [Status] From Tracking_Details
            Where Order_Number = @Order_Number and Shop_Name = @Shop_Name 
  Union All Select Status5 , Status5_Flag as [Status] From Tracking_Details
            Where Order_Number = @Order_Number and Shop_Name = @Shop_Name 
"
            cmd = New Data.SqlClient.SqlCommand(sql, con)
            ' If replaces Nothing with an empty string, because a parameter left without a value
            ' makes the command fail.
            cmd.Parameters.AddWithValue("@Order_Number", If(S_PID, ""))
            cmd.Parameters.AddWithValue("@Shop_Name", If(Frm_Main.Business_Name, ""))
            adp = New Data.SqlClient.SqlDataAdapter(cmd)
            Dim ta As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ta)
            con.Close()
            DG_Status.DataSource = ta
            ' Clears the default first-row selection so the colours stay visible; with no rows
            ' this throws, and the colouring is skipped.
            DG_Status.Rows(0).Selected = False
            Try
                Dim x As Integer = 0
                Do
                    ' Rows whose cell at column index 2 holds "1" turn yellow. The loop ends when
                    ' x reaches RowCount - 1, so the last grid row is never checked.
                    If DG_Status.Item(2, x).Value.ToString.Trim = "1" Then
                        DG_Status.Rows(x).DefaultCellStyle.BackColor = Color.Yellow
                        DG_Status.Rows(x).DefaultCellStyle.ForeColor = Color.Black
                    End If
                    x += 1
                Loop Until x = DG_Status.RowCount - 1
            Catch ex As Exception

            End Try
        Catch ex As Exception
            ' Closes the connection if the failure came while it was open, so the next Open does
            ' not throw.
            Try
                con.Close()
            Catch ex2 As Exception
            End Try
        End Try
        Try
            sql = "   Select Post_Status From Tracking_Details
            Where Order_Number = @Order_Number and Shop_Name = @Shop_Name 
"
            cmd = New Data.SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Order_Number", If(S_PID, ""))
            cmd.Parameters.AddWithValue("@Shop_Name", If(Frm_Main.Business_Name, ""))
            adp = New Data.SqlClient.SqlDataAdapter(cmd)
            Dim ta As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ta)
            con.Close()
            ' Only the first matching row counts. With no match this throws and the panel keeps
            ' its colour.
            Post_Status = ta.Rows(0).ItemArray(0).ToString.Trim
            ' Any other value, including an empty one, shows red.
            If Post_Status = "1" Then
                P_RED_GREEN.BackColor = Color.ForestGreen

            Else
                P_RED_GREEN.BackColor = Color.Red
            End If
        Catch ex As Exception
            Try
                con.Close()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub

#End Region

End Class
