' One slit check as the handheld does it.
' Usage: SlitCheck.exe address PackNo Type UserID
Module SlitCheck
    Sub Main(ByVal args() As String)
        Dim service As New CS_WCF_Service()
        service.Url = args(0)
        Dim packNo As String = args(1)

        ' args(2) goes in as the Type filter next to the pack number, and args(3) is the user who
        ' submits below.
        Dim rows As DataTable = service.SLIT_CH_GetDataByPackNo(packNo, args(2))
        ' Nothing and an empty table are handled alike.
        If rows Is Nothing OrElse rows.Rows.Count = 0 Then
            Console.WriteLine("No rows came back for pack " & packNo & ".")
        Else
            For Each row As DataRow In rows.Rows
                Console.WriteLine(String.Join(vbTab, row.ItemArray))
            Next
        End If

        Dim errorMsg As String = ""
        ' The concatenation is evaluated left to right, so errorMsg is read only after the ByRef
        ' call has filled it.
        Console.WriteLine("SLIT_CH_Submit: " & service.SLIT_CH_Submit(packNo, args(3), errorMsg) & " ErrorMsg: " & errorMsg)
        ' The status is asked after the submit, so it reflects that submit.
        Console.WriteLine("SLIT_CH_GetCheckStatus: " & service.SLIT_CH_GetCheckStatus(packNo))
    End Sub
End Module
