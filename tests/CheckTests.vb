Imports System.Reflection

Public Class InNoTests

    <Theory>
    <InlineData("Enter"), InlineData("LIST"), InlineData("Scan")>
    Public Sub LoadsTheMaterialListOfAnInNo(ByVal How As String)
        Dim Main As App.Form1 = Login()
        If How = "Scan" Then
            Main.Barcode1.Scan("IN0002")
        ElseIf How = "LIST" Then
            Main.TbxIN_NO.Text = " IN0002 "
            Main.BtnList.PerformClick()
        Else
            Main.TbxIN_NO.Text = " IN0002 "
            ' OnKeyDown is protected, so it is invoked by reflection on the text box to raise its
            ' KeyDown event as a key press would.
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.TbxIN_NO, {New KeyEventArgs(Keys.Enter)})
        End If
        Assert.Equal({"M2001", "M2002"}, MatNos(Main.DataGrid1.DataSource))
        Assert.False(Main.TbxIN_NO.Enabled)
        Assert.True(Main.BtnSubmit.Enabled)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AnUnknownInNoIsRefusedAndTheNextScanIsStillAnInNo()
        Dim Main As App.Form1 = Login()
        Main.Barcode1.Scan("IN9999")
        Assert.True(Main.TbxIN_NO.Enabled)
        Main.Barcode1.Scan("IN0001")
        Assert.Equal({"Not Found this IN-No."}, Messages)
        Assert.Equal(4, MatNos(Main.DataGrid1.DataSource).Length)
    End Sub

End Class

''' <summary>
''' LoadIn0001 lists M1001, M1002, S1003 and M1004 in that order, so a grid row number here is that
''' index.
''' </summary>
Public Class LabelTests

    ''' <summary>
    ''' The material number is the third of four fields and the second of sixteen in the PACK2D
    ''' labels, and the second in MAT2D; in the other three it is the last five characters, e.g.
    ''' S1003 of LOT00001S1003.
    ''' </summary>
    <Theory>
    <InlineData("PACK2D;P01;M1002;5", "M1002")>
    <InlineData("PACK2D;M1002;1;2;3;4;5;6;7;8;9;10;11;12;13;14", "M1002")>
    <InlineData("MAT2D;M1002;20x200", "M1002")>
    <InlineData("LOT00001S1003", "S1003")>
    <InlineData("LOT-0001M1004", "M1004")>
    <InlineData("AB-12-345M1004", "M1004")>
    Public Sub AMaterialLabelSelectsItsRow(ByVal Label As String, ByVal MatNo As String)
        Dim Main As App.Form1 = LoadIn0001()
        Main.Barcode1.Scan(Label)
        Dim Selected As Integer = Main.DataGrid1.CurrentCell.RowNumber
        Assert.Equal(MatNo, MatNos(Main.DataGrid1.DataSource)(Selected))
        Assert.Equal(2, Main.DataGrid1.CurrentCell.ColumnNumber)
        Assert.True(Main.DataGrid1.IsSelected(Selected))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' Each refused label gives one message, and the valid scan after it still selects M1002 at row
    ''' 1 with no second message.
    ''' </summary>
    <Theory>
    <InlineData("MAT2D;M9999;x", "Mat No. [M9999] is not in this IN-No.")>
    <InlineData("ABC", "Unknow Label")>
    <InlineData("ABCDEFGHI", "Unknow Label")>
    Public Sub ALabelThatSelectsNoRowIsRefused(ByVal Label As String, ByVal Message As String)
        Dim Main As App.Form1 = LoadIn0001()
        Main.Barcode1.Scan(Label)
        Main.Barcode1.Scan("MAT2D;M1002;x")
        Assert.Equal({Message}, Messages)
        Assert.Equal(1, Main.DataGrid1.CurrentCell.RowNumber)
    End Sub

    ''' <summary>
    ''' A maker label scanned after a material label is stored whole in that row's COLLATION, and
    ''' STATUS becomes OK or NOT; M1001 gives OK for one label and NOT for another.
    ''' </summary>
    <Theory>
    <InlineData("MAT2D;M1002;x", "K55817", "OK")>
    <InlineData("MAT2D;M1001;x", "XX AB-123 YY", "OK")>
    <InlineData("MAT2D;M1001;x", "AB 124", "NOT")>
    Public Sub TheMakerLabelChecksTheHeatNumberOfTheSelectedRow(ByVal Material As String, ByVal Maker As String, ByVal Status As String)
        Dim Main As App.Form1 = LoadIn0001()
        Main.Barcode1.Scan(Material)
        Main.Barcode1.Scan(Maker)
        ' Row uses Rows.Find, which needs MAT_NO to be the primary key of the grid's table.
        Dim Checked As DataRow = Row(Main, Material.Split(";"c)(1))
        Assert.Equal(Maker, Checked("COLLATION"))
        Assert.Equal(Status, Checked("STATUS"))
        Main.Barcode1.Scan("MAT2D;M1004;x")
        Assert.Equal(3, Main.DataGrid1.CurrentCell.RowNumber)
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' A second material label, where the maker's is expected, is refused and changes nothing: the
    ''' next maker label still goes to M1002, and M1001's COLLATION stays null.
    ''' </summary>
    <Fact>
    Public Sub AMaterialLabelInPlaceOfTheMakersIsRefused()
        Dim Main As App.Form1 = LoadIn0001()
        Main.Barcode1.Scan("MAT2D;M1002;x")
        Main.Barcode1.Scan("MAT2D;M1001;x")
        Main.Barcode1.Scan("K55817")
        Assert.Equal({"Label นี้ไม่ใช่ของ Maker"}, Messages)
        Assert.Equal("OK", Row(Main, "M1002")("STATUS"))
        Assert.Equal(DBNull.Value, Row(Main, "M1001")("COLLATION"))
    End Sub

End Class

Public Class ListTests

    <Fact>
    Public Sub SubmitSendsTheRowsAndTheUserThenClearsTheForm()
        Dim Main As App.Form1 = LoadIn0001()
        Main.Barcode1.Scan("MAT2D;M1002;x")
        Main.Barcode1.Scan("K55817")
        Main.BtnSubmit.PerformClick()
        Assert.Equal({"Submit This Check List?", "Submit Successfully."}, Messages)
        Dim Received As DataRow() = ServiceStandIn.Data.Tables("MC_CL_Submit").Rows.Cast(Of DataRow).Reverse().Take(4).Reverse().ToArray()
        Assert.Equal({"M1001", "M1002", "S1003", "M1004"}, Received.Select(Function(r) r("MAT_NO")))
        Assert.All(Received, Sub(r) Assert.Equal("U001", r("UserID")))
        Assert.Equal("OK", Received(1)("STATUS"))
        Assert.Empty(MatNos(Main.DataGrid1.DataSource))
        Assert.True(Main.TbxIN_NO.Enabled)
        Assert.False(Main.BtnSubmit.Enabled)
    End Sub

    ''' <summary>
    ''' Expect comes after LoadIn0001 because Login's Reset empties the queue; the question is
    ''' recorded whichever button is pressed, and only Yes empties the four rows.
    ''' </summary>
    <Theory>
    <InlineData("Yes", 0)>
    <InlineData("No", 4)>
    Public Sub ClearEmptiesTheListOnlyAfterItsConfirmation(ByVal Button As String, ByVal RowsLeft As Integer)
        Dim Main As App.Form1 = LoadIn0001()
        Expect(Reply(Button))
        Main.BtnClear.PerformClick()
        Assert.Equal({"Clear All Data in Table?"}, Messages)
        Assert.Equal(RowsLeft, MatNos(Main.DataGrid1.DataSource).Length)
    End Sub

    <Fact>
    Public Sub ClosingTheWindowTurnsTheScannerOff()
        Dim Main As App.Form1 = Login()
        Dim Scanner As Barcode.Barcode = Main.Barcode1
        Assert.True(Scanner.EnableScanner)
        Main.Close()
        Assert.False(Scanner.EnableScanner)
    End Sub

End Class
