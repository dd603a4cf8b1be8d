''' <summary>
''' Runs the whole start-up through My.Application.Run with queued answers: the server is typed with
''' surrounding spaces, an unlisted ID is refused with one message before a listed one logs in, and
''' Form1 shows that ID and is closed. Cancel at the server dialog ends the run with no message.
''' </summary>
Public Class StartupTests

    <Fact>
    Public Sub UsersComeFromTheTypedServerAndOnlyAListedIdLogsIn()
        Dim Shown As String = Nothing
        Ui.Reset()
        Ui.Expect(Fill(Of App.SelectServerForm)(Sub(f) Type(f.TbxServer, " " & Server & " ", f.BtnOK)),
                  Fill(Of App.InputUserForm)(Sub(f) Type(f.TbxUserID, "U999", f.BtnOK)),
                  Fill(Of App.InputUserForm)(Sub(f) Type(f.TbxUserID, "U002", f.BtnOK)),
                  Fill(Of App.Form1)(Sub(f)
                                         Shown = f.LblUserID.Text
                                         f.Close()
                                     End Sub))
        App.My.MyProject.Application.Run(New String() {})
        Assert.Equal({"Not Found this User ID."}, Ui.Messages)
        Assert.Equal("U002", Shown)
    End Sub

    <Fact>
    Public Sub CancelAtTheServerDialogClosesTheProgram()
        Ui.Reset()
        Ui.Expect(Fill(Of App.SelectServerForm)(Sub(f) f.BtnCancel.PerformClick()))
        App.My.MyProject.Application.Run(New String() {})
        Assert.Empty(Ui.Messages)
    End Sub

End Class
