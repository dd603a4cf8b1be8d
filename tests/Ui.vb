Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program on the test's thread against the service stand-in, and answers its dialogs
''' and message boxes as a user would while they are open.
''' </summary>
Public Module Ui

    Public Const Server As String = "localhost:18080"
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Func(Of Form, Action))
    Private Ticker As Timer
    Private Started As Boolean

    ''' <summary>
    ''' Starts the stand-in once, disposes what an earlier test left open and starts answering. A
    ''' message box that no queued answer takes is read into Messages and closed with its first
    ''' button.
    ''' </summary>
    Public Sub Reset()
        If Not Started Then ServiceStandIn.Start(18080)
        Started = True
        For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
            Open.Dispose()
        Next
        ' Under Mono a Form1 closed in its Load stays undisposed, and the run it ended leaves a quit
        ' message that would end the next dialog at once.
        App.My.MyProject.Forms.Form1 = Nothing
        Application.DoEvents()
        Messages.Clear()
        Answers.Clear()
        If Ticker IsNot Nothing Then Ticker.Dispose()
        Ticker = New Timer With {.Interval = 50}
        AddHandler Ticker.Tick, AddressOf AnswerTopForm
        Ticker.Start()
    End Sub

    ''' <summary>Queues answers for the forms that will open, in order.</summary>
    Public Sub Expect(ParamArray Replies() As Func(Of Form, Action))
        For Each Reply As Func(Of Form, Action) In Replies
            Answers.Enqueue(Reply)
        Next
    End Sub

    Private Sub AnswerTopForm(ByVal sender As Object, ByVal e As EventArgs)
        Dim Top As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible)
        If Top Is Nothing Then Return
        Dim Act As Action = If(Answers.Count > 0, Answers.Peek()(Top), Nothing)
        If Act IsNot Nothing Then
            Answers.Dequeue()
        ElseIf Top.GetType().Name = "MessageBoxForm" Then
            Act = Sub() Press(Top, Nothing)
        Else
            Return
        End If
        Ticker.Stop()
        Top.BeginInvoke(Sub()
                            Ticker.Start()
                            Act()
                        End Sub)
    End Sub

    Public Function Fill(Of T As Form)(ByVal Act As Action(Of T)) As Func(Of Form, Action)
        Return Function(f As Form) If(TypeOf f Is T, Sub() Act(CType(f, T)), Nothing)
    End Function

    ''' <summary>Answers a message box with the named button.</summary>
    Public Function Reply(ByVal Button As String) As Func(Of Form, Action)
        Return Function(f As Form) If(f.GetType().Name = "MessageBoxForm", Sub() Press(f, Button), Nothing)
    End Function

    Private Sub Press(ByVal Box As Form, ByVal Button As String)
        Messages.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
        Box.Controls.OfType(Of Button)().First(Function(b) Button Is Nothing OrElse b.Text.Replace("&", "") = Button).PerformClick()
    End Sub

    ''' <summary>Shows Form1 as the program does and logs in to the stand-in as U001.</summary>
    Public Function Login() As App.Form1
        Reset()
        Expect(Fill(Of App.SelectServerForm)(Sub(f) Type(f.TbxServer, Server, f.BtnOK)),
               Fill(Of App.InputUserForm)(Sub(f) Type(f.TbxUserID, "U001", f.BtnOK)))
        Dim Main As App.Form1 = App.My.MyProject.Forms.Form1
        Main.Show()
        Return Main
    End Function

    Public Function LoadIn0001() As App.Form1
        Dim Main As App.Form1 = Login()
        Main.Barcode1.Scan("IN0001")
        Return Main
    End Function

    Public Function MatNos(ByVal Table As DataTable) As String()
        Return Table.Rows.Cast(Of DataRow).Select(Function(r) r("MAT_NO").ToString()).ToArray()
    End Function

    Public Function Row(ByVal Main As App.Form1, ByVal MatNo As String) As DataRow
        Return CType(Main.DataGrid1.DataSource, DataTable).Rows.Find(MatNo)
    End Function

    Public Sub Type(ByVal Box As TextBox, ByVal Text As String, ByVal Button As Button)
        Box.Text = Text
        Button.PerformClick()
    End Sub

End Module
