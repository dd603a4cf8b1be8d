' Stand-in for the SOAP web service (ICS_WCF_Service) and its database, which can't be had here.
' It listens on this machine only and answers every operation of the program's proxy from the
' tables in ServiceData.xml beside it: a Get returns the table of its name, keeping the rows whose
' columns match its arguments; a Submit stores what it received there and answers True.
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Xml

Public Module ServiceStandIn

    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const ServiceNs As String = "http://tempuri.org/"

    Public ReadOnly DataFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ServiceData.xml")
    Public ReadOnly Data As New DataSet("ServiceData")
    Private Listener As HttpListener

    Sub Main(ByVal args() As String)
        Start(CInt(args(0)))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Loads the data file and answers requests on http://localhost:port/, at any path, on a
    ''' background thread.
    ''' </summary>
    Public Sub Start(ByVal port As Integer)
        Data.ReadXml(DataFile)
        Listener = New HttpListener
        Listener.Prefixes.Add("http://localhost:" & port & "/")
        Listener.Start()
        Console.WriteLine("Service stand-in listening on http://localhost:" & port & "/")
        Dim Worker As New Thread(AddressOf Serve)
        Worker.IsBackground = True
        Worker.Start()
    End Sub

    Private Sub Serve()
        While Listener.IsListening
            Dim Context As HttpListenerContext = Listener.GetContext()
            Dim Operation As String = Context.Request.Headers("SOAPAction").Trim(""""c)
            Operation = Operation.Substring(Operation.LastIndexOf("/"c) + 1)
            Dim Request As New XmlDocument
            Request.Load(Context.Request.InputStream)
            Dim Body As New MemoryStream
            Using Writer As XmlWriter = XmlWriter.Create(Body, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
                Writer.WriteStartElement("s", "Envelope", SoapNs)
                Writer.WriteStartElement("s", "Body", SoapNs)
                Try
                    Dim Arguments As XmlElement = Request.GetElementsByTagName("Body", SoapNs)(0).FirstChild
                    Dim Answer As New StringWriter
                    Using AnswerWriter As XmlWriter = XmlWriter.Create(Answer, New XmlWriterSettings With {.ConformanceLevel = ConformanceLevel.Fragment})
                        Respond(Operation, Arguments, AnswerWriter)
                    End Using
                    Writer.WriteRaw(Answer.ToString())
                Catch ex As Exception
                    Context.Response.StatusCode = 500
                    Writer.WriteStartElement("s", "Fault", SoapNs)
                    Writer.WriteElementString("faultcode", "s:Server")
                    Writer.WriteElementString("faultstring", ex.Message)
                    Writer.WriteEndElement()
                End Try
                Writer.WriteEndElement()
                Writer.WriteEndElement()
            End Using
            Context.Response.ContentType = "text/xml; charset=utf-8"
            Context.Response.OutputStream.Write(Body.ToArray(), 0, CInt(Body.Length))
            Context.Response.Close()
        End While
    End Sub

    Private Sub Respond(ByVal Operation As String, ByVal Arguments As XmlElement, ByVal Writer As XmlWriter)
        Writer.WriteStartElement(Operation & "Response", ServiceNs)
        Writer.WriteStartElement(Operation & "Result")
        If Operation.EndsWith("Submit") Then
            Store(Operation, Arguments)
            Writer.WriteString("true")
            Writer.WriteEndElement()
            If Operation <> "MC_CL_Submit" Then Writer.WriteElementString("ErrorMsg", ServiceNs, "")
        ElseIf Data.Tables.Contains(Operation) Then
            Dim Result As DataTable = Data.Tables(Operation).Clone()
            For Each Row As DataRow In Data.Tables(Operation).Rows
                Dim Matches As Boolean = True
                For Each Argument As XmlElement In Arguments.ChildNodes
                    Matches = Matches And Row(Argument.LocalName).ToString() = Argument.InnerText
                Next
                If Matches Then Result.ImportRow(Row)
            Next
            Result.WriteXmlSchema(Writer)
            Result.WriteXml(Writer, XmlWriteMode.DiffGram)
            Writer.WriteEndElement()
        Else
            Writer.WriteAttributeString("xsi", "nil", "http://www.w3.org/2001/XMLSchema-instance", "true")
            Writer.WriteEndElement()
        End If
        Writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Adds a row to the operation's table for each row of the received table (one row where none
    ''' came), holding that row's values and the other arguments, then saves and prints them.
    ''' </summary>
    Private Sub Store(ByVal Operation As String, ByVal Arguments As XmlElement)
        Dim Received As New DataTable
        Dim Values As New Dictionary(Of String, String)
        For Each Argument As XmlElement In Arguments.ChildNodes
            If Argument.LocalName = "ErrorMsg" Then Continue For
            Dim Schema As XmlNodeList = Argument.GetElementsByTagName("schema", "http://www.w3.org/2001/XMLSchema")
            If Schema.Count > 0 Then
                Received.ReadXmlSchema(New XmlNodeReader(Schema(0)))
                Received.ReadXml(New XmlNodeReader(Schema(0).NextSibling))
            Else
                Values(Argument.LocalName) = Argument.InnerText
            End If
        Next
        If Received.Rows.Count = 0 Then Received.Rows.Add(Received.NewRow())

        If Not Data.Tables.Contains(Operation) Then Data.Tables.Add(Operation)
        Dim Stored As DataTable = Data.Tables(Operation)
        For Each Column As DataColumn In Received.Columns
            If Not Stored.Columns.Contains(Column.ColumnName) Then Stored.Columns.Add(Column.ColumnName)
        Next
        For Each Name As String In Values.Keys
            If Not Stored.Columns.Contains(Name) Then Stored.Columns.Add(Name)
        Next

        Console.WriteLine(Operation & " received:")
        For Each Row As DataRow In Received.Rows
            Dim NewRow As DataRow = Stored.NewRow()
            Dim Line As New List(Of String)
            For Each Column As DataColumn In Received.Columns
                NewRow(Column.ColumnName) = Row(Column)
                Line.Add(Column.ColumnName & "=" & Row(Column).ToString())
            Next
            For Each Pair As KeyValuePair(Of String, String) In Values
                NewRow(Pair.Key) = Pair.Value
                Line.Add(Pair.Key & "=" & Pair.Value)
            Next
            Stored.Rows.Add(NewRow)
            Console.WriteLine("  " & String.Join(" ", Line))
        Next
        Data.WriteXml(DataFile)
    End Sub

End Module
