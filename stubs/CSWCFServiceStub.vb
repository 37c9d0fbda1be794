' Stand-in for the warehouse service "CS WCF Service", which can't be had here. It hosts the
' contract ICS_WCF_Service over BasicHttpBinding and answers every operation from a DataSet XML
' file (CSWCFServiceData.xml beside it, or the file named by the second argument).
' Usage: CSWCFServiceStub.exe [address] [data file]

<ServiceContract(Namespace:="http://tempuri.org/")>
Public Interface ICS_WCF_Service
    <OperationContract()> Function GetUser() As DataTable
    <OperationContract()> Function MC_CL_GetMCbyIN_NO(ByVal InNo As String) As DataTable
    <OperationContract()> Function MC_CL_Submit(ByVal dt As DataTable, ByVal UserID As String) As Boolean
    <OperationContract()> Function ASS_CH_GetAssetByAssetCode(ByVal AssetCode As String) As DataTable
    <OperationContract()> Function ASS_CH_GetAssetByDepartment(ByVal Dep As String) As DataTable
    <OperationContract()> Function ASS_CH_GetDepartment() As DataTable
    <OperationContract()> Function ASS_CH_Submit(ByVal dt As DataTable, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
    <OperationContract()> Function CH_ST_GetStockArea() As DataTable
    <OperationContract()> Function CH_ST_Submit(ByVal dt As DataTable, ByVal Round As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
    <OperationContract()> Function CUT_MAT_CH_GetPlaningData() As DataTable
    <OperationContract()> Function CUT_MAT_CH_GetMasterList() As DataTable
    <OperationContract()> Function CUT_MAT_CH_GetSEMIData() As DataTable
    <OperationContract()> Function CUT_MAT_CH_GetSEMIPack(ByVal MatNo As String, ByVal Size As String) As DataTable
    <OperationContract()> Function CUT_MAT_CH_Submit(ByVal PlanNo As String, ByVal MatNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
    <OperationContract()> Function LO_CH_GetDoPack(ByVal DoNo As String) As DataTable
    <OperationContract()> Function LO_CH_GetDoPackByMasterSheet(ByVal MasterSheet As String) As DataTable
    <OperationContract()> Function LO_CH_GetPack(ByVal PackNo As String) As DataTable
    <OperationContract()> Function LO_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
    <OperationContract()> Function SCALE_CH_GetDoPack(ByVal DoNo As String) As DataTable
    <OperationContract()> Function SCALE_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
    <OperationContract()> Function UP_ST_Submit(ByVal dt As DataTable, ByVal STArea As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
    <OperationContract()> Function REPACK_MAT_CH_GetRePackData() As DataTable
    <OperationContract()> Function REPACK_MAT_CH_Submit(ByVal OrderNo As String, ByVal PackNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
    <OperationContract()> Function KANBAN_CH_GetDoPack(ByVal DoNo As String) As DataTable
    <OperationContract()> Function KANBAN_CH_GetKanban(ByVal Kanban As String) As DataTable
    <OperationContract()> Function KANBAN_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
    <OperationContract()> Function EYEUP_CH_GetDataByEyeUpNo(ByVal EyeUpNo As String) As DataTable
    <OperationContract()> Function EYEUP_CH_Submit(ByVal dt As DataTable, ByVal EyeUpNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
    <OperationContract()> Function SLIT_CH_GetCheckStatus(ByVal PackNo As String) As Boolean
    <OperationContract()> Function SLIT_CH_GetDataByPackNo(ByVal PackNo As String, ByVal Type As String) As DataTable
    <OperationContract()> Function SLIT_CH_Submit(ByVal PackNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
End Interface

''' <summary>
''' One instance serves every call, so rows kept by MC_CL_Submit and packs marked by
''' SLIT_CH_Submit last as long as the process.
''' </summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
Public Class CS_WCF_Service
    Implements ICS_WCF_Service

    Private ReadOnly data As New DataSet()
    Private ReadOnly kept As New DataSet()
    Private ReadOnly checkedPacks As New HashSet(Of String)()

    Public Sub New(ByVal dataFile As String)
        data.ReadXml(dataFile)
    End Sub

    ''' <summary>
    ''' A copy of the rows of the named table whose columns equal the given values; the
    ''' arguments after the table name alternate column name and value.
    ''' </summary>
    Private Function Find(ByVal tableName As String, ByVal ParamArray columnsAndValues() As String) As DataTable
        Dim source As DataTable = data.Tables(tableName)
        Dim result As DataTable = source.Clone()
        For Each row As DataRow In source.Rows
            Dim matches As Boolean = True
            For i As Integer = 0 To columnsAndValues.Length - 1 Step 2
                matches = matches AndAlso String.Equals(row(columnsAndValues(i)).ToString(), columnsAndValues(i + 1))
            Next
            If matches Then result.ImportRow(row)
        Next
        Return result
    End Function

    Private Function Known(ByVal tableName As String, ByVal ParamArray columnsAndValues() As String) As Boolean
        Return Find(tableName, columnsAndValues).Rows.Count > 0
    End Function

    Private Shared Function HasRows(ByVal dt As DataTable) As Boolean
        Return dt IsNot Nothing AndAlso dt.Rows.Count > 0
    End Function

    ''' <summary>Sets ErrorMsg to "" when there is no problem, else to the problem.</summary>
    Private Shared Function Answer(ByVal problem As String, ByRef ErrorMsg As String) As Boolean
        ErrorMsg = If(problem, "")
        Return problem Is Nothing
    End Function

    Public Function GetUser() As DataTable Implements ICS_WCF_Service.GetUser
        Return Find("User")
    End Function

    Public Function MC_CL_GetMCbyIN_NO(ByVal InNo As String) As DataTable Implements ICS_WCF_Service.MC_CL_GetMCbyIN_NO
        Return Find("MC_CL", "IN_NO", InNo)
    End Function

    Public Function MC_CL_Submit(ByVal dt As DataTable, ByVal UserID As String) As Boolean Implements ICS_WCF_Service.MC_CL_Submit
        If Not HasRows(dt) Then Return False
        kept.Merge(dt)
        Return True
    End Function

    Public Function ASS_CH_GetAssetByAssetCode(ByVal AssetCode As String) As DataTable Implements ICS_WCF_Service.ASS_CH_GetAssetByAssetCode
        Return Find("Asset", "AssetCode", AssetCode)
    End Function

    Public Function ASS_CH_GetAssetByDepartment(ByVal Dep As String) As DataTable Implements ICS_WCF_Service.ASS_CH_GetAssetByDepartment
        Return Find("Asset", "Dep", Dep)
    End Function

    Public Function ASS_CH_GetDepartment() As DataTable Implements ICS_WCF_Service.ASS_CH_GetDepartment
        Return Find("Department")
    End Function

    Public Function ASS_CH_Submit(ByVal dt As DataTable, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean Implements ICS_WCF_Service.ASS_CH_Submit
        Return Answer(If(HasRows(dt), Nothing, "No asset rows to submit."), ErrorMsg)
    End Function

    Public Function CH_ST_GetStockArea() As DataTable Implements ICS_WCF_Service.CH_ST_GetStockArea
        Return Find("StockArea")
    End Function

    Public Function CH_ST_Submit(ByVal dt As DataTable, ByVal Round As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean Implements ICS_WCF_Service.CH_ST_Submit
        If Not HasRows(dt) Then Return Answer("No stock rows to submit.", ErrorMsg)
        Return Answer(If(String.IsNullOrEmpty(Round), "Round is missing.", Nothing), ErrorMsg)
    End Function

    Public Function CUT_MAT_CH_GetPlaningData() As DataTable Implements ICS_WCF_Service.CUT_MAT_CH_GetPlaningData
        Return Find("Plan")
    End Function

    Public Function CUT_MAT_CH_GetMasterList() As DataTable Implements ICS_WCF_Service.CUT_MAT_CH_GetMasterList
        Return Find("Master")
    End Function

    Public Function CUT_MAT_CH_GetSEMIData() As DataTable Implements ICS_WCF_Service.CUT_MAT_CH_GetSEMIData
        Return Find("SEMI")
    End Function

    Public Function CUT_MAT_CH_GetSEMIPack(ByVal MatNo As String, ByVal Size As String) As DataTable Implements ICS_WCF_Service.CUT_MAT_CH_GetSEMIPack
        Return Find("SEMI", "MatNo", MatNo, "Size", Size)
    End Function

    Public Function CUT_MAT_CH_Submit(ByVal PlanNo As String, ByVal MatNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean Implements ICS_WCF_Service.CUT_MAT_CH_Submit
        Return Answer(If(Known("Plan", "PlanNo", PlanNo, "MatNo", MatNo), Nothing, "Material " & MatNo & " is not in plan " & PlanNo & "."), ErrorMsg)
    End Function

    Public Function LO_CH_GetDoPack(ByVal DoNo As String) As DataTable Implements ICS_WCF_Service.LO_CH_GetDoPack
        Return Find("LoadPack", "DoNo", DoNo)
    End Function

    Public Function LO_CH_GetDoPackByMasterSheet(ByVal MasterSheet As String) As DataTable Implements ICS_WCF_Service.LO_CH_GetDoPackByMasterSheet
        Return Find("LoadPack", "MasterSheet", MasterSheet)
    End Function

    Public Function LO_CH_GetPack(ByVal PackNo As String) As DataTable Implements ICS_WCF_Service.LO_CH_GetPack
        Return Find("LoadPack", "PackNo", PackNo)
    End Function

    Public Function LO_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean Implements ICS_WCF_Service.LO_CH_Submit
        Return Answer(If(Known("LoadPack", "DoNo", DoNo), Nothing, "Unknown DO " & DoNo & "."), ErrorMsg)
    End Function

    Public Function SCALE_CH_GetDoPack(ByVal DoNo As String) As DataTable Implements ICS_WCF_Service.SCALE_CH_GetDoPack
        Return Find("ScalePack", "DoNo", DoNo)
    End Function

    Public Function SCALE_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean Implements ICS_WCF_Service.SCALE_CH_Submit
        Return Answer(If(Known("ScalePack", "DoNo", DoNo), Nothing, "Unknown DO " & DoNo & "."), ErrorMsg)
    End Function

    Public Function UP_ST_Submit(ByVal dt As DataTable, ByVal STArea As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean Implements ICS_WCF_Service.UP_ST_Submit
        If Not HasRows(dt) Then Return Answer("No packs to put away.", ErrorMsg)
        Return Answer(If(Known("StockArea", "STArea", STArea), Nothing, "Unknown stock area " & STArea & "."), ErrorMsg)
    End Function

    Public Function REPACK_MAT_CH_GetRePackData() As DataTable Implements ICS_WCF_Service.REPACK_MAT_CH_GetRePackData
        Return Find("RePack")
    End Function

    Public Function REPACK_MAT_CH_Submit(ByVal OrderNo As String, ByVal PackNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean Implements ICS_WCF_Service.REPACK_MAT_CH_Submit
        Return Answer(If(Known("RePack", "OrderNo", OrderNo, "PackNo", PackNo), Nothing, "Pack " & PackNo & " is not in repack order " & OrderNo & "."), ErrorMsg)
    End Function

    Public Function KANBAN_CH_GetDoPack(ByVal DoNo As String) As DataTable Implements ICS_WCF_Service.KANBAN_CH_GetDoPack
        Return Find("KanbanPack", "DoNo", DoNo)
    End Function

    Public Function KANBAN_CH_GetKanban(ByVal Kanban As String) As DataTable Implements ICS_WCF_Service.KANBAN_CH_GetKanban
        Return Find("KanbanPack", "Kanban", Kanban)
    End Function

    Public Function KANBAN_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean Implements ICS_WCF_Service.KANBAN_CH_Submit
        Return Answer(If(Known("KanbanPack", "DoNo", DoNo), Nothing, "Unknown DO " & DoNo & "."), ErrorMsg)
    End Function

    Public Function EYEUP_CH_GetDataByEyeUpNo(ByVal EyeUpNo As String) As DataTable Implements ICS_WCF_Service.EYEUP_CH_GetDataByEyeUpNo
        Return Find("EyeUp", "EyeUpNo", EyeUpNo)
    End Function

    Public Function EYEUP_CH_Submit(ByVal dt As DataTable, ByVal EyeUpNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean Implements ICS_WCF_Service.EYEUP_CH_Submit
        If Not HasRows(dt) Then Return Answer("No eye-up rows to submit.", ErrorMsg)
        Return Answer(If(Known("EyeUp", "EyeUpNo", EyeUpNo), Nothing, "Unknown eye-up number " & EyeUpNo & "."), ErrorMsg)
    End Function

    Public Function SLIT_CH_GetCheckStatus(ByVal PackNo As String) As Boolean Implements ICS_WCF_Service.SLIT_CH_GetCheckStatus
        Return checkedPacks.Contains(PackNo)
    End Function

    Public Function SLIT_CH_GetDataByPackNo(ByVal PackNo As String, ByVal Type As String) As DataTable Implements ICS_WCF_Service.SLIT_CH_GetDataByPackNo
        Return Find("Slit", "PackNo", PackNo, "Type", Type)
    End Function

    Public Function SLIT_CH_Submit(ByVal PackNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean Implements ICS_WCF_Service.SLIT_CH_Submit
        If Not Known("Slit", "PackNo", PackNo) Then Return Answer("Unknown slit pack " & PackNo & ".", ErrorMsg)
        checkedPacks.Add(PackNo)
        Return Answer(Nothing, ErrorMsg)
    End Function
End Class

Module Program
    Sub Main(ByVal args() As String)
        Dim address As String = If(args.Length > 0, args(0), "http://127.0.0.1:8733/CS%20WCF%20Service/CS%20WCF%20Service.svc")
        Dim dataFile As String = If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CSWCFServiceData.xml"))
        Dim host As New ServiceHost(New CS_WCF_Service(dataFile), New Uri(address))
        host.AddServiceEndpoint(GetType(ICS_WCF_Service), New BasicHttpBinding(), "")
        host.Open()
        Console.WriteLine("CS WCF Service stand-in listening at " & address)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
