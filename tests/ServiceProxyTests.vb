''' <summary>
''' Checks the program's generated service proxy against ServiceStandIn, which the constructor
''' starts through Ui.Reset on the port that Server names. The client's path can be anything,
''' because ServiceStandIn answers at any path and takes the operation from the SOAPAction header.
''' Each test makes its call both synchronously and through Begin/End, and expects the same answer
''' from each. The submit test checks that ErrorMsg, sent as "sent", comes back empty. It then reads
''' only the last two stored rows, newest first, because ServiceStandIn keeps every earlier
''' submission in its data file.
''' </summary>
Public Class ServiceProxyTests

    Private ReadOnly Client As New App.CSWCFService.CS_WCF_Service With {.Url = "http://" & Server & "/any/path"}

    Public Sub New()
        Ui.Reset()
    End Sub

    <Fact>
    Public Sub AGetSendsItsArgumentSyncAndBeginEnd()
        Assert.Equal({"M2001", "M2002"}, MatNos(Client.MC_CL_GetMCbyIN_NO("IN0002")))
        Assert.Equal({"M2001", "M2002"}, MatNos(Client.EndMC_CL_GetMCbyIN_NO(Client.BeginMC_CL_GetMCbyIN_NO("IN0002", Nothing, Nothing))))
    End Sub

    <Fact>
    Public Sub ASubmitSendsItsTableAndArgumentsAndReturnsTheErrorMsgSyncAndBeginEnd()
        Dim Table As New DataTable("STOCK")
        Table.Columns.Add("MAT_NO")
        Table.Rows.Add("M1001")
        Dim ErrorMsg As String = "sent"
        Assert.True(Client.CH_ST_Submit(Table, "R1", "U001", ErrorMsg))
        Assert.Equal("", ErrorMsg)
        ErrorMsg = "sent"
        Assert.True(Client.EndCH_ST_Submit(Client.BeginCH_ST_Submit(Table, "R2", "U002", "sent", Nothing, Nothing), ErrorMsg))
        Assert.Equal("", ErrorMsg)
        Dim Received As DataRow() = ServiceStandIn.Data.Tables("CH_ST_Submit").Rows.Cast(Of DataRow).Reverse().Take(2).ToArray()
        Assert.Equal({"M1001 R2 U002", "M1001 R1 U001"}, Received.Select(Function(r) r("MAT_NO") & " " & r("Round") & " " & r("UserID")))
    End Sub

End Class
