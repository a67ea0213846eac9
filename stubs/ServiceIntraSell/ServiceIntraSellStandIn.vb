' Stand-in for the licence web service ServiceIntraSell.asmx, which can't be had here: SOAP 1.1
' LizenzCheck and Ping on port 63973, for any path. Like every licence-server stand-in it always
' refuses: Gueltig false, Ergebnis LIZENZ_UNGUELTIG, both dates the day of the request.
Imports System.Net
Imports System.Xml.Linq

Public Module ServiceIntraSellStandIn
    Public Const PORT As Integer = 63973
    ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    ReadOnly Tempuri As XNamespace = "http://tempuri.org/"

    Sub Main()
        Start()
        Console.WriteLine("Licence service stand-in listening on port " & PORT)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Function Start() As HttpListener
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://+:" & PORT & "/")
        Listener.Start()
        Dim Worker As New Threading.Thread(Sub() Serve(Listener)) With {.IsBackground = True}
        Worker.Start()
        Return Listener
    End Function

    Sub Serve(Listener As HttpListener)
        Do
            Dim Context As HttpListenerContext
            Try
                Context = Listener.GetContext()
            Catch ex As Exception ' the listener was stopped
                Return
            End Try
            Dim Request = XDocument.Load(Context.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
            Dim Firma = CStr(Request.Element(Tempuri + "Firma"))
            Dim Result As String
            If Request.Name = Tempuri + "LizenzCheck" Then
                Console.WriteLine("LizenzCheck Firma={0} UID={1} Lizenzkey={2}", Firma, CStr(Request.Element(Tempuri + "UID")), CStr(Request.Element(Tempuri + "Lizenzkey")))
                Result = String.Format("{{""Ergebnis"":""LIZENZ_UNGUELTIG"",""Gueltig"":false,""GueltigSeit"":""{0:yyyy-MM-dd}"",""GueltigBis"":""{0:yyyy-MM-dd}""}}", Date.Today)
            Else
                Console.WriteLine("Ping Firma={0}", Firma)
                Result = "Ping OK: " & Firma
            End If
            Dim Reply As New XElement(Soap + "Envelope", New XElement(Soap + "Body",
                New XElement(Tempuri + (Request.Name.LocalName & "Response"), New XElement(Tempuri + (Request.Name.LocalName & "Result"), Result))))
            Dim Bytes = Text.Encoding.UTF8.GetBytes(Reply.ToString(SaveOptions.DisableFormatting))
            Context.Response.ContentType = "text/xml; charset=utf-8"
            Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
            Context.Response.Close()
        Loop
    End Sub
End Module
