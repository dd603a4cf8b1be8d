' A handheld scanning form that checks each material of an inbound number against its maker's
' label and submits the results to a web service. On load it runs the server and user dialogs,
' points WCFclient at the server and fills UserList, then prepares and binds the one shared table
' DT_MC_COLLATION_CHECK. Scans and keyboard input pass through the State string. An IN number
' fills the table through GetMCList, a material label selects a row, and the next label is matched
' against that row's heat number to set STATUS. Submit sends the table with UserID, and
' ClearControl returns to IN-number entry.
Imports Barcode
Imports Symbol.Barcode
Imports Symbol.Barcode.ReaderData

Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Service proxy shared by every remote call; its Url is only set in Form1_Load, after the
    ''' server dialog returns OK.
    ''' </summary>
    Dim WCFclient As New CSWCFService.CS_WCF_Service

    ''' <summary>
    ''' Working table bound to DataGrid1. Columns and key come from InitScanDataTable, rows from
    ''' GetMCList, COLLATION and STATUS from DoCheck, and ClearControl empties it.
    ''' </summary>
    Dim DT_MC_COLLATION_CHECK As New DataTable("MC_CHECK")

    Public DBServer As String = "dbserver.example"
    Public DBName As String = "AlviRex_EVDANO"
    Public UserID As String = ""
    Public UserList As ArrayList = New ArrayList
    ''' <summary>
    ''' Returns the service's answer; after an exception it shows the message and reaches End
    ''' Function, so the result is False and BtnSubmit_Click keeps the data.
    ''' </summary>
    Private Function Submit() As Boolean
        Try
            Return WCFclient.MC_CL_Submit(DT_MC_COLLATION_CHECK, UserID)
        Catch myex As Exception
            MsgBox(myex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Appends each row's ID as text without clearing UserList first, so a second call would add
    ''' the IDs again; on error the IDs added so far stay.
    ''' </summary>
    Private Sub GetUserList()
        Try
            Dim DT_User As DataTable = WCFclient.GetUser()
            Dim dr As DataRow

            For Each dr In DT_User.Rows
                UserList.Add(dr("ID").ToString)
            Next
        Catch myex As Exception
            MsgBox(myex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Must run once only, since adding a column name that already exists throws.
    ''' </summary>
    Private Sub InitScanDataTable()

        DT_MC_COLLATION_CHECK.Columns.Add("ITEM", Type.GetType("System.String"))
        DT_MC_COLLATION_CHECK.Columns.Add("MAT_NO", Type.GetType("System.String"))
        DT_MC_COLLATION_CHECK.Columns.Add("MAT_SPEC", Type.GetType("System.String"))
        DT_MC_COLLATION_CHECK.Columns.Add("SIZE", Type.GetType("System.String"))

        DT_MC_COLLATION_CHECK.Columns.Add("HEAT_NO", Type.GetType("System.String"))
        DT_MC_COLLATION_CHECK.Columns.Add("IN_NO", Type.GetType("System.String"))
        DT_MC_COLLATION_CHECK.Columns.Add("COLLATION", Type.GetType("System.String"))
        DT_MC_COLLATION_CHECK.Columns.Add("STATUS", Type.GetType("System.String"))

        ' A duplicate MAT_NO from the service makes Rows.Add throw, so GetMCList ends in its catch,
        ' drops the rows it added and returns False.
        Dim Keys(0) As DataColumn
        Keys(0) = DT_MC_COLLATION_CHECK.Columns("MAT_NO")
        DT_MC_COLLATION_CHECK.PrimaryKey = Keys

    End Sub

    ''' <summary>
    ''' Rows are added to whatever the table already holds, so True means the table has any row, not
    ''' only rows for IN_No. ITEM, COLLATION and STATUS start empty, and the wait cursor is reset on
    ''' both the normal and the error path.
    ''' </summary>
    Private Function GetMCList(ByVal IN_No As String) As Boolean
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim DT As DataTable = WCFclient.MC_CL_GetMCbyIN_NO(IN_No)

            For Each DR As DataRow In DT.Rows

                Dim DR_Result As DataRow = DT_MC_COLLATION_CHECK.NewRow
                DR_Result("MAT_NO") = DR("MAT_NO")
                DR_Result("MAT_SPEC") = DR("MAT_SPEC")
                DR_Result("SIZE") = DR("SIZE")
                DR_Result("HEAT_NO") = DR("HEAT_NO")
                DR_Result("IN_NO") = IN_No
                DT_MC_COLLATION_CHECK.Rows.Add(DR_Result)

            Next
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            If DT_MC_COLLATION_CHECK.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            DT_MC_COLLATION_CHECK.Clear()
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the text before the first semicolon, or the whole string if there is none;
    ''' "PACK2D;..." gives FG2D, "MAT2D;..." gives MC2D, and anything else gives the "unknow" marker
    ''' that CheckLabelType tests.
    ''' </summary>
    Private Function Is2D(ByVal ScanData As String) As String
        Dim strArray() As String = ScanData.Split(";")
        Dim strHead As String = strArray(0)

        If strHead = "PACK2D" Then
            Return "FG2D"
        ElseIf strHead = "MAT2D" Then
            Return "MC2D"
        Else
            Return "unknow"
        End If

    End Function
    ''' <summary>
    ''' Looks at the two characters at index 8 and 9: P, T or S in either makes it FG, and the
    ''' two-letter codes match only when both characters equal them. Otherwise the delimiters
    ''' decide: "12345678AB-C" has one '-' at 10, so first and last positions match and it is FG.
    ''' </summary>
    Private Function IsMcFG(ByVal ScanData As String) As String

        If ScanData.Length < 10 Then
            Return "unknow"
        End If

        If ScanData.Substring(8, 2).IndexOf("P") > -1 _
         Or ScanData.Substring(8, 2).IndexOf("T") > -1 _
         Or ScanData.Substring(8, 2).IndexOf("S") > -1 _
         Or ScanData.Substring(8, 2).IndexOf("DA") > -1 _
         Or ScanData.Substring(8, 2).IndexOf("DB") > -1 _
         Or ScanData.Substring(8, 2).IndexOf("DK") > -1 _
         Or ScanData.Substring(8, 2).IndexOf("DE") > -1 _
         Or ScanData.Substring(8, 2).IndexOf("DN") > -1 Then
            Return "FG"
        End If
        Dim delimList As String = "-+=*#$_"
        Dim CharAt1 As Integer = -1
        Dim CharAt2 As Integer = -1
        CharAt1 = ScanData.IndexOfAny(delimList)
        CharAt2 = ScanData.LastIndexOfAny(delimList)
        ' Positions differ only when delimiters occur at two or more places; with none both are
        ' -1.
        If CharAt1 <> CharAt2 Then
            Return "MC"
        Else
            Return "FG"
        End If

    End Function
    ''' <summary>
    ''' A 2D prefix takes priority, and only other labels fall through to the positional check.
    ''' </summary>
    Private Function CheckLabelType(ByVal ScanData As String) As String

        Dim Type2D As String = Is2D(ScanData)

        If Type2D <> "unknow" Then
            Return Type2D
        Else
            Return IsMcFG(ScanData)
        End If

    End Function
    ''' <summary>
    ''' Rows are removed but the columns and MAT_NO key stay, so InitScanDataTable is not needed
    ''' again.
    ''' </summary>
    Private Sub ClearControl()

        BtnSubmit.Enabled = False
        TbxIN_NO.Text = ""
        TbxIN_NO.Focus()

        State = "INPUT_IN_NO"
        BtnList.Enabled = True
        TbxIN_NO.Enabled = True

        DT_MC_COLLATION_CHECK.Clear()

    End Sub

    ''' <summary>
    ''' Each loop beeps 101 times, and the grid stays red while the blocking message box is open.
    ''' </summary>
    Private Sub ShowError(ByVal msg As String)

        Dim I As Integer = 0
        While I <= 100
            Beep()
            I = I + 1
        End While

        Dim J As Integer = 0
        While J <= 100
            Beep()
            J = J + 1
        End While

        DataGrid1.BackColor = System.Drawing.Color.Red
        MsgBox(msg)
        DataGrid1.BackColor = System.Drawing.Color.White

    End Sub
    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        Barcode1.EnableScanner = False
        Barcode1.Dispose()
        WaitDialog.Dispose()
        SelectServerForm.Dispose()
        InputUserForm.Dispose()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' The table is created and bound only after both dialogs return OK, and the scanner is enabled
    ''' last; any exception closes the form.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If SelectServerForm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                Me.Close()
                Exit Sub
            End If

            ' DBServer is used as the host name, and the path keeps its encoded spaces.
            WCFclient.Url = "http://" & DBServer & "/ZALVETIA%20WCF%20Service/ZALVETIA%20WCF%20Service.svc"
            GetUserList()

            WaitDialog.Close()

            If InputUserForm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                Me.Close()
                Exit Sub
            End If

            Me.WindowState = FormWindowState.Maximized
            TbxIN_NO.Focus()
            InitScanDataTable()
            DataGrid1.DataSource = DT_MC_COLLATION_CHECK

            WaitDialog.Close()

            LblUserID.Text = UserID
            LblSyncOn.Text = Date.Now.ToString("HH:mm:ss")

            Barcode1.EnableScanner = True

        Catch ex As Exception
            MsgBox(ex.Message)
            Me.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Same lookup as pressing Enter in TbxIN_NO, but a failed lookup shows no message here.
    ''' </summary>
    Private Sub BtnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnList.Click


        If GetMCList(TbxIN_NO.Text.Trim) Then
            StartInputMC()
        End If
    End Sub
    Private Sub TbxIN_NO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbxIN_NO.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            If GetMCList(TbxIN_NO.Text.Trim) Then
                StartInputMC()
            Else
                MsgBox("Not Found this IN-No.")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Locks IN-number entry so every following scan is treated as a material or maker label.
    ''' </summary>
    Private Sub StartInputMC()
        State = "INPUT_MC"
        BtnList.Enabled = False
        TbxIN_NO.Enabled = False
        BtnSubmit.Enabled = True
        DataGrid1.Focus()
    End Sub


    ''' <summary>
    ''' Holds one of "INPUT_IN_NO", "INPUT_MC" or "INPUT_COLLATION"; DoCheck branches on it and
    ''' moves it between them.
    ''' </summary>
    Dim State As String = "INPUT_IN_NO"
    Private Sub DoCheck(ByVal ScanData As String)

        ' A scan in this state is taken as the IN number, exactly as if typed and Enter pressed.
        If State = "INPUT_IN_NO" Then
            TbxIN_NO.Text = ScanData
            If Not GetMCList(TbxIN_NO.Text.Trim) Then
                MsgBox("Not Found this IN-No.")
                Exit Sub
            End If

            StartInputMC()

        ElseIf State = "INPUT_MC" Then

            ' MC_NO starts as the raw scan and is narrowed below according to the label type.
            Dim MC_NO As String = ScanData
            Dim LabelType As String = CheckLabelType(ScanData)
            If LabelType = "FG2D" Then
                Dim strArray() As String = ScanData.Split(";")
                ' PACK2D labels with 3 to 15 fields carry the material number in the third field,
                ' and longer ones in the second.
                If strArray.Length < 3 Then
                    MsgBox("Unknow Label")
                    Exit Sub
                ElseIf strArray.Length < 16 Then
                    MC_NO = strArray(2)

                Else
                    MC_NO = strArray(1)

                End If
            ElseIf LabelType = "MC2D" Then
                Dim strArray() As String = ScanData.Split(";")
                If strArray.Length < 2 Then
                    MsgBox("Unknow Label")
                    Exit Sub
                End If
                MC_NO = strArray(1)
            ElseIf LabelType = "FG" Or LabelType = "MC" Then
                ' The number runs from index 9 for MC and 8 for FG to the end, so FG
                ' "12345678AB-C" gives "AB-C".
                Dim NoStartAt As Integer = IIf(LabelType = "MC", 9, 8)
                MC_NO = ScanData.Substring(NoStartAt, ScanData.Length - NoStartAt)
            Else
                MsgBox("Unknow Label")
                Exit Sub
            End If


            ' Find uses the MAT_NO primary key, so only an exact, case-sensitive match selects a
            ' row.
            Dim DR As DataRow = DT_MC_COLLATION_CHECK.Rows.Find(MC_NO)


            If Not DR Is Nothing Then

                Dim I As Integer = DT_MC_COLLATION_CHECK.Rows.IndexOf(DR)
                DataGrid1.Select(I)
                ' The current cell marks the matched row, which the INPUT_COLLATION branch reads
                ' through CurrentCell.RowNumber.
                DataGrid1.CurrentCell = New DataGridCell(I, 2)
                DataGrid1.Focus()

                State = "INPUT_COLLATION"
            Else
                ShowError("Mat No. [" & MC_NO & "] is not in this IN-No.")
                Exit Sub

            End If

        ElseIf State = "INPUT_COLLATION" Then
            ' The row comes from the grid's current cell, so if the user moves the cursor the
            ' result goes to that row.
            Dim DR As DataRow = DT_MC_COLLATION_CHECK.Rows(DataGrid1.CurrentCell.RowNumber)
            ' State stays INPUT_COLLATION here, so the next scan is tried again for the same row.
            If ScanData.StartsWith("MAT2D") Then
                ShowError("Label นี้ไม่ใช่ของ Maker")
                Exit Sub
            End If

            If Not DR Is Nothing Then
                ' The raw scan is stored before dashes and spaces are removed.
                DR("COLLATION") = ScanData
                Dim HEAT_NO As String = DR("HEAT_NO").ToString()
                Dim HEAT_NO_NO_DASH = HEAT_NO.Replace("-", "")

                Dim ScanDataCompare As String = ScanData.Replace("-", "")
                ScanDataCompare = ScanDataCompare.Replace(" ", "")
                ' Dashes and spaces are stripped from the scan, and the heat number is tried as
                ' stored and then without dashes. For example, heat "AB-123" and scan "XX AB-123
                ' YY" give "XXAB123YY". "AB-123" is not found there, but "AB123" is, so the row is
                ' OK. A row with no heat number is NOT.
                If HEAT_NO_NO_DASH = "" Then
                    DR("STATUS") = "NOT"
                ElseIf ScanDataCompare.IndexOf(HEAT_NO) >= 0 Then
                    DR("STATUS") = "OK"
                ElseIf ScanDataCompare.IndexOf(HEAT_NO_NO_DASH) >= 0 Then
                    DR("STATUS") = "OK"
                Else
                    DR("STATUS") = "NOT"
                End If
            End If

            ' Any collation scan that got past the MAT2D check returns to material scanning,
            ' whatever its STATUS.
            State = "INPUT_MC"
            DataGrid1.UnSelect(DataGrid1.CurrentCell.RowNumber)

        End If

    End Sub
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' No is the default button, so an accidental Enter keeps the data.
        If Windows.Forms.MessageBox.Show("Clear All Data in Table?", "Action Confirmation.", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ClearControl()
        End If
    End Sub

    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click

        If Windows.Forms.MessageBox.Show("Submit This Check List?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

            ' The table is cleared only after a successful submit; on failure it stays for another
            ' try.
            If Submit() Then
                MsgBox("Submit Successfully.")
                ClearControl()

            End If

        End If

    End Sub
    ''' <summary>
    ''' Reads with any result other than SUCCESS are ignored, and every other scan goes through
    ''' DoCheck.
    ''' </summary>
    Private Sub Barcode1_OnRead(ByVal sender As Object, ByVal readerData As Symbol.Barcode.ReaderData) Handles Barcode1.OnRead
        If (readerData.Result = Symbol.Results.SUCCESS) Then
            DoCheck(readerData.Text)
        End If
    End Sub
End Class
