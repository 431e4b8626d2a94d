Public Class fn_Get_Color
    Public Shared Function Get_Color(ByVal Color_Strings As String) As Color

        Dim str1, str2, str3, str4 As String
        If Color_Strings <> "" Then
            Dim Temp As Integer


            ' Expects "A,R,G,B". For example, "255,10,20,30" has commas at 3, 6 and 9, giving
            ' "255", "10", "20" and "30". Each part must convert to an integer from 0 to 255.
            Temp = Color_Strings.IndexOfAny(",", 1)
            Dim strTemp1 As String
            Dim Temp2 As Integer
            Temp2 = Color_Strings.IndexOfAny(",", Temp + 2)
            Dim Temp3 As Integer
            Temp3 = Color_Strings.IndexOfAny(",", Temp2 + 2)
            strTemp1 = Color_Strings
            str1 = strTemp1.Substring(0, Temp)
            str2 = strTemp1.Substring(Temp + 1, Temp2 - Temp - 1)
            str3 = strTemp1.Substring(Temp2 + 1, Temp3 - Temp2 - 1)
            str4 = strTemp1.Substring(Temp3 + 1, Len(Color_Strings) - Temp3 - 1)

            Return System.Drawing.Color.FromArgb(str1, str2, str3, str4)
        Else

        End If


    End Function
End Class
