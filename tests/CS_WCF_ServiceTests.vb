' Runs every operation of CS_WCF_Service against the stand-in in stubs/, whose address the test
' script puts in CS_WCF_SERVICE_URL. The expected rows are those of stubs/CSWCFServiceData.xml.
Public Class CS_WCF_ServiceTests

    ''' <summary>
    ''' Each test builds its own proxy, but all of them reach the same stub process. Its single
    ''' service instance keeps state, such as marked slit packs and merged rows, across tests and
    ''' across runs until it is restarted.
    ''' </summary>
    Private Shared Function NewProxy() As CS_WCF_Service
        Dim proxy As New CS_WCF_Service()
        ' The address comes only from CS_WCF_SERVICE_URL. No default is set here, so the variable
        ' has to be set before the tests run.
        proxy.Url = Environment.GetEnvironmentVariable("CS_WCF_SERVICE_URL")
        Return proxy
    End Function

    ''' <summary>A table with a TableName, as a submit needs, holding the given packs.</summary>
    Private Shared Function Packs(ByVal ParamArray packNos() As String) As DataTable
        Dim dt As New DataTable("Pack")
        dt.Columns.Add("PackNo")
        ' Each argument becomes one row of the single PackNo column. A call with no arguments
        ' gives a named but empty table, which the stub's submits refuse.
        For Each packNo As String In packNos
            dt.Rows.Add(packNo)
        Next
        Return dt
    End Function

    Private Shared Function Column(ByVal dt As DataTable, ByVal name As String) As String()
        ' Values are taken with ToString, so numeric columns compare as text (a weight of 1250
        ' becomes "1250"). The array keeps the returned row order, and Assert.Equal on arrays
        ' checks that order too.
        Return dt.Rows.Cast(Of DataRow)().Select(Function(row) row(name).ToString()).ToArray()
    End Function

    Private Shared Function Dump(ByVal dt As DataTable) As String
        ' Joins the table name, the rows and their values, with rows split by "|" and values by
        ' commas. A table named Pack with rows P001 and P002 gives "Pack:P001|P002". Two results
        ' therefore compare equal only when the name, row order and every value agree.
        Return dt.TableName & ":" & String.Join("|", dt.Rows.Cast(Of DataRow)().Select(Function(row) String.Join(",", row.ItemArray)))
    End Function

    <Fact>
    Public Sub GetUser_ReturnsAllUsers()
        ' GetUser applies no filter, so every user comes back in table order.
        Assert.Equal({"U001", "U002"}, Column(NewProxy().GetUser(), "UserID"))
    End Sub

    <Fact>
    Public Sub MC_CL_GetMCbyIN_NO_ReturnsRowsOfThatInNumber_AndEmptyTableForUnknown()
        Dim proxy = NewProxy()
        ' IN001 has to match two rows. For an unknown number the test expects an empty table, not
        ' Nothing, since it reads Rows.Count directly.
        Assert.Equal({"Blade gap", "Oil level"}, Column(proxy.MC_CL_GetMCbyIN_NO("IN001"), "CheckItem"))
        Assert.Equal(0, proxy.MC_CL_GetMCbyIN_NO("IN999").Rows.Count)
    End Sub

    <Fact>
    Public Sub MC_CL_Submit_KeepsRows_AndRefusesAnEmptyTable()
        Dim proxy = NewProxy()
        ' The fetched rows already carry the table name the service gave them, so they can be
        ' submitted back as they are.
        Dim checkedRows = proxy.MC_CL_GetMCbyIN_NO("IN001")
        Assert.True(proxy.MC_CL_Submit(checkedRows, "U001"))
        ' Clone copies the columns without any rows, which is the empty case the submit refuses.
        Assert.False(proxy.MC_CL_Submit(checkedRows.Clone(), "U001"))
    End Sub

    <Fact>
    Public Sub ASS_CH_GetAssetByAssetCode_ReturnsThatAsset()
        Assert.Equal({"Forklift 1"}, Column(NewProxy().ASS_CH_GetAssetByAssetCode("AS001"), "AssetName"))
    End Sub

    <Fact>
    Public Sub ASS_CH_GetAssetByDepartment_ReturnsAssetsOfThatDepartment()
        ' The stub's Find compares the column text with String.Equals, so only rows whose Dep is
        ' exactly WH, case included, come back.
        Assert.Equal({"AS001", "AS002"}, Column(NewProxy().ASS_CH_GetAssetByDepartment("WH"), "AssetCode"))
    End Sub

    <Fact>
    Public Sub ASS_CH_GetDepartment_ReturnsAllDepartments()
        Assert.Equal({"WH", "QC"}, Column(NewProxy().ASS_CH_GetDepartment(), "Dep"))
    End Sub

    <Fact>
    Public Sub ASS_CH_Submit_AcceptsRows_AndRefusesAnEmptyTable()
        Dim proxy = NewProxy()
        ' Seeded with a non-empty value so the next assertion proves that a success overwrites
        ' ErrorMsg with an empty string rather than leaving it as it was.
        Dim errorMsg As String = "left over"
        Assert.True(proxy.ASS_CH_Submit(proxy.ASS_CH_GetAssetByDepartment("WH"), "U001", errorMsg))
        Assert.Equal("", errorMsg)
        ' An unknown department yields an empty table, so this exercises the refusal of a submit
        ' with no rows, and ErrorMsg now carries its text.
        Assert.False(proxy.ASS_CH_Submit(proxy.ASS_CH_GetAssetByDepartment("XX"), "U001", errorMsg))
        Assert.Contains("No asset rows", errorMsg)
    End Sub

    <Fact>
    Public Sub CH_ST_GetStockArea_ReturnsAllAreas()
        Assert.Equal({"ST-A", "ST-B"}, Column(NewProxy().CH_ST_GetStockArea(), "STArea"))
    End Sub

    <Fact>
    Public Sub CH_ST_Submit_AcceptsACount_AndRefusesOneWithoutRound()
        Dim proxy = NewProxy()
        Dim errorMsg As String = "left over"
        ' One pack and round "1" pass both checks.
        Assert.True(proxy.CH_ST_Submit(Packs("P001"), "1", "U001", errorMsg))
        Assert.Equal("", errorMsg)
        ' The pack table is not empty, so the refusal can only come from the empty round.
        Assert.False(proxy.CH_ST_Submit(Packs("P001"), "", "U001", errorMsg))
        Assert.Contains("Round", errorMsg)
    End Sub

    <Fact>
    Public Sub CUT_MAT_CH_GetPlaningData_ReturnsAllPlans()
        Assert.Equal({"PL001", "PL002"}, Column(NewProxy().CUT_MAT_CH_GetPlaningData(), "PlanNo"))
    End Sub

    <Fact>
    Public Sub CUT_MAT_CH_GetMasterList_ReturnsAllMaterials()
        Assert.Equal({"M001", "M002"}, Column(NewProxy().CUT_MAT_CH_GetMasterList(), "MatNo"))
    End Sub

    <Fact>
    Public Sub CUT_MAT_CH_GetSEMIData_ReturnsAllSemiPacks()
        ' Three semi packs exist in all; the next test narrows them to two.
        Assert.Equal({"SP001", "SP002", "SP003"}, Column(NewProxy().CUT_MAT_CH_GetSEMIData(), "PackNo"))
    End Sub

    <Fact>
    Public Sub CUT_MAT_CH_GetSEMIPack_MatchesMaterialAndSize()
        ' Material and size must both match in the same row, so SP003 differs from this pair in at
        ' least one of them.
        Assert.Equal({"SP001", "SP002"}, Column(NewProxy().CUT_MAT_CH_GetSEMIPack("M001", "1.2x1000"), "PackNo"))
    End Sub

    <Fact>
    Public Sub CUT_MAT_CH_Submit_AcceptsAPlannedMaterial_AndRefusesAnother()
        Dim proxy = NewProxy()
        Dim errorMsg As String = "left over"
        Assert.True(proxy.CUT_MAT_CH_Submit("PL001", "M001", "U001", errorMsg))
        Assert.Equal("", errorMsg)
        ' PL001 exists, but no plan row pairs it with M002, so the pair check refuses and names
        ' the material.
        Assert.False(proxy.CUT_MAT_CH_Submit("PL001", "M002", "U001", errorMsg))
        Assert.Contains("M002", errorMsg)
    End Sub

    <Fact>
    Public Sub LO_CH_GetDoPack_ReturnsPacksOfThatDo()
        Assert.Equal({"P001", "P002"}, Column(NewProxy().LO_CH_GetDoPack("DO001"), "PackNo"))
    End Sub

    <Fact>
    Public Sub LO_CH_GetDoPackByMasterSheet_ReturnsPacksOfThatSheet()
        Assert.Equal({"P001", "P002"}, Column(NewProxy().LO_CH_GetDoPackByMasterSheet("MS001"), "PackNo"))
    End Sub

    <Fact>
    Public Sub LO_CH_GetPack_ReturnsThatPack()
        ' Looks up by pack and reads the DO column, so P003 belongs to DO002.
        Assert.Equal({"DO002"}, Column(NewProxy().LO_CH_GetPack("P003"), "DoNo"))
    End Sub

    <Fact>
    Public Sub LO_CH_Submit_AcceptsAKnownDo_AndRefusesAnUnknownOne()
        Dim proxy = NewProxy()
        Dim errorMsg As String = "left over"
        Assert.True(proxy.LO_CH_Submit("DO001", "U001", errorMsg))
        Assert.Equal("", errorMsg)
        Assert.False(proxy.LO_CH_Submit("DO999", "U001", errorMsg))
        Assert.Contains("DO999", errorMsg)
    End Sub

    <Fact>
    Public Sub SCALE_CH_GetDoPack_ReturnsPacksOfThatDo()
        ' Weights come back as text through Column, in table order.
        Assert.Equal({"1250", "1180"}, Column(NewProxy().SCALE_CH_GetDoPack("DO001"), "Weight"))
    End Sub

    <Fact>
    Public Sub SCALE_CH_Submit_AcceptsAKnownDo_AndRefusesAnUnknownOne()
        Dim proxy = NewProxy()
        Dim errorMsg As String = "left over"
        Assert.True(proxy.SCALE_CH_Submit("DO002", "U001", errorMsg))
        Assert.Equal("", errorMsg)
        Assert.False(proxy.SCALE_CH_Submit("DO999", "U001", errorMsg))
        Assert.Contains("DO999", errorMsg)
    End Sub

    <Fact>
    Public Sub UP_ST_Submit_AcceptsAKnownArea_AndRefusesAnUnknownOne()
        Dim proxy = NewProxy()
        Dim errorMsg As String = "left over"
        Assert.True(proxy.UP_ST_Submit(Packs("P001", "P002"), "ST-A", "U001", errorMsg))
        Assert.Equal("", errorMsg)
        ' One pack keeps the empty-table check from firing, so the refusal comes from the unknown
        ' area, whose name ends up in the message.
        Assert.False(proxy.UP_ST_Submit(Packs("P001"), "ST-Z", "U001", errorMsg))
        Assert.Contains("ST-Z", errorMsg)
    End Sub

    <Fact>
    Public Sub REPACK_MAT_CH_GetRePackData_ReturnsAllRepackRows()
        Assert.Equal({"P101", "P102"}, Column(NewProxy().REPACK_MAT_CH_GetRePackData(), "PackNo"))
    End Sub

    <Fact>
    Public Sub REPACK_MAT_CH_Submit_AcceptsAPackOfTheOrder_AndRefusesAnother()
        Dim proxy = NewProxy()
        Dim errorMsg As String = "left over"
        Assert.True(proxy.REPACK_MAT_CH_Submit("RO001", "P102", "U001", errorMsg))
        Assert.Equal("", errorMsg)
        ' P003 is a pack of the load data but not of repack order RO001, so the order-and-pack
        ' pair is refused.
        Assert.False(proxy.REPACK_MAT_CH_Submit("RO001", "P003", "U001", errorMsg))
        Assert.Contains("P003", errorMsg)
    End Sub

    <Fact>
    Public Sub KANBAN_CH_GetDoPack_ReturnsPacksOfThatDo()
        Assert.Equal({"P001", "P002"}, Column(NewProxy().KANBAN_CH_GetDoPack("DO001"), "PackNo"))
    End Sub

    <Fact>
    Public Sub KANBAN_CH_GetKanban_ReturnsRowsOfThatKanban()
        Assert.Equal({"P001", "P002"}, Column(NewProxy().KANBAN_CH_GetKanban("KB001"), "PackNo"))
    End Sub

    <Fact>
    Public Sub KANBAN_CH_Submit_AcceptsAKnownDo_AndRefusesAnUnknownOne()
        Dim proxy = NewProxy()
        Dim errorMsg As String = "left over"
        Assert.True(proxy.KANBAN_CH_Submit("DO001", "U001", errorMsg))
        Assert.Equal("", errorMsg)
        Assert.False(proxy.KANBAN_CH_Submit("DO999", "U001", errorMsg))
        Assert.Contains("DO999", errorMsg)
    End Sub

    <Fact>
    Public Sub EYEUP_CH_GetDataByEyeUpNo_ReturnsRowsOfThatNumber()
        Assert.Equal({"P201", "P202"}, Column(NewProxy().EYEUP_CH_GetDataByEyeUpNo("EU001"), "PackNo"))
    End Sub

    <Fact>
    Public Sub EYEUP_CH_Submit_AcceptsAKnownNumber_AndRefusesAnUnknownOne()
        Dim proxy = NewProxy()
        Dim errorMsg As String = "left over"
        ' The rows fetched for EU001 are sent straight back. The stub checks only that rows exist
        ' and that the number is known, not what the rows hold.
        Assert.True(proxy.EYEUP_CH_Submit(proxy.EYEUP_CH_GetDataByEyeUpNo("EU001"), "EU001", "U001", errorMsg))
        Assert.Equal("", errorMsg)
        ' Packs gives one row, so the empty check passes and the unknown number decides the
        ' result.
        Assert.False(proxy.EYEUP_CH_Submit(Packs("P201"), "EU999", "U001", errorMsg))
        Assert.Contains("EU999", errorMsg)
    End Sub

    <Fact>
    Public Sub SLIT_CH_GetDataByPackNo_MatchesPackAndType()
        ' Pack and type select the rows together, and the widths come back as text in table order.
        Assert.Equal({"250", "300"}, Column(NewProxy().SLIT_CH_GetDataByPackNo("SL001", "A"), "Width"))
    End Sub

    <Fact>
    Public Sub SLIT_CH_Submit_MarksThePackChecked_AndRefusesAnUnknownPack()
        Dim proxy = NewProxy()
        Dim errorMsg As String = "left over"
        ' SL002 is used because the Begin/End test submits SL001. The stub keeps marked packs for
        ' its whole lifetime, so SL001 could already read as checked depending on test order. This
        ' assertion still fails if the stub was not restarted since an earlier run.
        Assert.False(proxy.SLIT_CH_GetCheckStatus("SL002"))
        Assert.True(proxy.SLIT_CH_Submit("SL002", "U001", errorMsg))
        Assert.Equal("", errorMsg)
        Assert.True(proxy.SLIT_CH_GetCheckStatus("SL002"))
        ' An unknown pack is refused before it is added to the set, so its status stays false
        ' afterwards.
        Assert.False(proxy.SLIT_CH_Submit("SL999", "U001", errorMsg))
        Assert.Contains("SL999", errorMsg)
        Assert.False(proxy.SLIT_CH_GetCheckStatus("SL999"))
    End Sub

    <Fact>
    Public Sub EachBeginEndPair_GivesWhatTheBlockingCallGives()
        ' Each Begin call takes the operation's inputs plus a callback and a state object, both
        ' Nothing here, and the matching End returns the result. For submits, ErrorMsg goes into
        ' Begin as a plain value and comes back through End's ByRef argument.
        Dim p = NewProxy()
        ' Both messages are overwritten by every submit pair, because every return path of the
        ' stub's submits sets ErrorMsg, so no comparison sees a value left over from an earlier
        ' pair.
        Dim blockingMsg As String = "", asyncMsg As String = ""
        Assert.Equal(Dump(p.GetUser()), Dump(p.EndGetUser(p.BeginGetUser(Nothing, Nothing))))
        Assert.Equal(Dump(p.MC_CL_GetMCbyIN_NO("IN001")), Dump(p.EndMC_CL_GetMCbyIN_NO(p.BeginMC_CL_GetMCbyIN_NO("IN001", Nothing, Nothing))))
        ' Both calls merge a pack into the stub's kept rows and return True. The blocking call
        ' runs first and does not change what the async one answers.
        Assert.Equal(p.MC_CL_Submit(Packs("P001"), "U001"), p.EndMC_CL_Submit(p.BeginMC_CL_Submit(Packs("P001"), "U001", Nothing, Nothing)))
        Assert.Equal(Dump(p.ASS_CH_GetAssetByAssetCode("AS003")), Dump(p.EndASS_CH_GetAssetByAssetCode(p.BeginASS_CH_GetAssetByAssetCode("AS003", Nothing, Nothing))))
        Assert.Equal(Dump(p.ASS_CH_GetAssetByDepartment("WH")), Dump(p.EndASS_CH_GetAssetByDepartment(p.BeginASS_CH_GetAssetByDepartment("WH", Nothing, Nothing))))
        Assert.Equal(Dump(p.ASS_CH_GetDepartment()), Dump(p.EndASS_CH_GetDepartment(p.BeginASS_CH_GetDepartment(Nothing, Nothing))))
        ' Packs() with no arguments gives an empty table, so this pair compares the refusal and
        ' its message.
        Assert.Equal(p.ASS_CH_Submit(Packs(), "U001", blockingMsg), p.EndASS_CH_Submit(p.BeginASS_CH_Submit(Packs(), "U001", "", Nothing, Nothing), asyncMsg))
        Assert.Equal(blockingMsg, asyncMsg)
        Assert.Equal(Dump(p.CH_ST_GetStockArea()), Dump(p.EndCH_ST_GetStockArea(p.BeginCH_ST_GetStockArea(Nothing, Nothing))))
        ' The empty table fails before the round is looked at, so the round "1" does not matter
        ' here.
        Assert.Equal(p.CH_ST_Submit(Packs(), "1", "U001", blockingMsg), p.EndCH_ST_Submit(p.BeginCH_ST_Submit(Packs(), "1", "U001", "", Nothing, Nothing), asyncMsg))
        Assert.Equal(blockingMsg, asyncMsg)
        Assert.Equal(Dump(p.CUT_MAT_CH_GetPlaningData()), Dump(p.EndCUT_MAT_CH_GetPlaningData(p.BeginCUT_MAT_CH_GetPlaningData(Nothing, Nothing))))
        Assert.Equal(Dump(p.CUT_MAT_CH_GetMasterList()), Dump(p.EndCUT_MAT_CH_GetMasterList(p.BeginCUT_MAT_CH_GetMasterList(Nothing, Nothing))))
        Assert.Equal(Dump(p.CUT_MAT_CH_GetSEMIData()), Dump(p.EndCUT_MAT_CH_GetSEMIData(p.BeginCUT_MAT_CH_GetSEMIData(Nothing, Nothing))))
        Assert.Equal(Dump(p.CUT_MAT_CH_GetSEMIPack("M001", "1.2x1219")), Dump(p.EndCUT_MAT_CH_GetSEMIPack(p.BeginCUT_MAT_CH_GetSEMIPack("M001", "1.2x1219", Nothing, Nothing))))
        Assert.Equal(p.CUT_MAT_CH_Submit("PL002", "M001", "U001", blockingMsg), p.EndCUT_MAT_CH_Submit(p.BeginCUT_MAT_CH_Submit("PL002", "M001", "U001", "", Nothing, Nothing), asyncMsg))
        Assert.Equal(blockingMsg, asyncMsg)
        Assert.Equal(Dump(p.LO_CH_GetDoPack("DO002")), Dump(p.EndLO_CH_GetDoPack(p.BeginLO_CH_GetDoPack("DO002", Nothing, Nothing))))
        Assert.Equal(Dump(p.LO_CH_GetDoPackByMasterSheet("MS002")), Dump(p.EndLO_CH_GetDoPackByMasterSheet(p.BeginLO_CH_GetDoPackByMasterSheet("MS002", Nothing, Nothing))))
        Assert.Equal(Dump(p.LO_CH_GetPack("P001")), Dump(p.EndLO_CH_GetPack(p.BeginLO_CH_GetPack("P001", Nothing, Nothing))))
        ' DO998 is unknown, so both calls fail and must report the same message.
        Assert.Equal(p.LO_CH_Submit("DO998", "U001", blockingMsg), p.EndLO_CH_Submit(p.BeginLO_CH_Submit("DO998", "U001", "", Nothing, Nothing), asyncMsg))
        Assert.Equal(blockingMsg, asyncMsg)
        Assert.Equal(Dump(p.SCALE_CH_GetDoPack("DO002")), Dump(p.EndSCALE_CH_GetDoPack(p.BeginSCALE_CH_GetDoPack("DO002", Nothing, Nothing))))
        Assert.Equal(p.SCALE_CH_Submit("DO998", "U001", blockingMsg), p.EndSCALE_CH_Submit(p.BeginSCALE_CH_Submit("DO998", "U001", "", Nothing, Nothing), asyncMsg))
        Assert.Equal(blockingMsg, asyncMsg)
        ' ST-Y is not a known area, so both calls fail on the area check and must give the same
        ' text.
        Assert.Equal(p.UP_ST_Submit(Packs("P003"), "ST-Y", "U001", blockingMsg), p.EndUP_ST_Submit(p.BeginUP_ST_Submit(Packs("P003"), "ST-Y", "U001", "", Nothing, Nothing), asyncMsg))
        Assert.Equal(blockingMsg, asyncMsg)
        Assert.Equal(Dump(p.REPACK_MAT_CH_GetRePackData()), Dump(p.EndREPACK_MAT_CH_GetRePackData(p.BeginREPACK_MAT_CH_GetRePackData(Nothing, Nothing))))
        Assert.Equal(p.REPACK_MAT_CH_Submit("RO002", "P101", "U001", blockingMsg), p.EndREPACK_MAT_CH_Submit(p.BeginREPACK_MAT_CH_Submit("RO002", "P101", "U001", "", Nothing, Nothing), asyncMsg))
        Assert.Equal(blockingMsg, asyncMsg)
        Assert.Equal(Dump(p.KANBAN_CH_GetDoPack("DO002")), Dump(p.EndKANBAN_CH_GetDoPack(p.BeginKANBAN_CH_GetDoPack("DO002", Nothing, Nothing))))
        Assert.Equal(Dump(p.KANBAN_CH_GetKanban("KB002")), Dump(p.EndKANBAN_CH_GetKanban(p.BeginKANBAN_CH_GetKanban("KB002", Nothing, Nothing))))
        Assert.Equal(p.KANBAN_CH_Submit("DO998", "U001", blockingMsg), p.EndKANBAN_CH_Submit(p.BeginKANBAN_CH_Submit("DO998", "U001", "", Nothing, Nothing), asyncMsg))
        Assert.Equal(blockingMsg, asyncMsg)
        Assert.Equal(Dump(p.EYEUP_CH_GetDataByEyeUpNo("EU002")), Dump(p.EndEYEUP_CH_GetDataByEyeUpNo(p.BeginEYEUP_CH_GetDataByEyeUpNo("EU002", Nothing, Nothing))))
        Assert.Equal(p.EYEUP_CH_Submit(Packs(), "EU002", "U001", blockingMsg), p.EndEYEUP_CH_Submit(p.BeginEYEUP_CH_Submit(Packs(), "EU002", "U001", "", Nothing, Nothing), asyncMsg))
        Assert.Equal(blockingMsg, asyncMsg)
        ' SL001 is submitted twice. The second Add on the set changes nothing, and both calls
        ' succeed with an empty message.
        Assert.Equal(p.SLIT_CH_Submit("SL001", "U001", blockingMsg), p.EndSLIT_CH_Submit(p.BeginSLIT_CH_Submit("SL001", "U001", "", Nothing, Nothing), asyncMsg))
        Assert.Equal(blockingMsg, asyncMsg)
        ' This runs after the submit pair, so both reads see SL001 marked.
        Assert.Equal(p.SLIT_CH_GetCheckStatus("SL001"), p.EndSLIT_CH_GetCheckStatus(p.BeginSLIT_CH_GetCheckStatus("SL001", Nothing, Nothing)))
        Assert.Equal(Dump(p.SLIT_CH_GetDataByPackNo("SL001", "B")), Dump(p.EndSLIT_CH_GetDataByPackNo(p.BeginSLIT_CH_GetDataByPackNo("SL001", "B", Nothing, Nothing))))
    End Sub
End Class
