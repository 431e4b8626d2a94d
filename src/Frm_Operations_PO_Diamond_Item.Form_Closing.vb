' Stops the form from closing while Save_Flag is not "1" and the grid has other than one row or
' stone and other details are flagged, then closes comPort1 if the close proceeds.
Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------------------------------------------------
    Private Sub Frm_Operations_PO_Diamond_Item_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When Save_Flag is "1", no checks run and the close always proceeds.
        If Save_Flag = "1" Then
        Else
            ' Only a grid of exactly one row passes, so a grid of zero rows also cancels the
            ' close.
            If DG.RowCount <> 1 Then
                Cls_Other_Functions.LocalizedMsgBox("You need to save before closing", MsgBoxStyle.Information, "")
                e.Cancel = True
            Else
                ' This check is reached only when the grid has exactly one row.
                If Check_Stones_Other_Details = "1" Then
                    Cls_Other_Functions.LocalizedMsgBox("Stones and Other Details Contains Items", MsgBoxStyle.Information, "")
                    e.Cancel = True
                End If
            End If
        End If
        ' Runs only when the close goes ahead. Any exception, including comPort1 being
        ' Nothing, is swallowed.
        If Not e.Cancel Then
            Try
                comPort1.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub
End Class
