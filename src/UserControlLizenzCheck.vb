Imports System.Net
Imports System.ServiceModel
Imports System.Windows.Forms
Imports IntraSell_DLL
Imports IntraSell_Net_Base

Public Class UserControlLizenzCheck
  ''' <summary>
  ''' Written by the worker thread in LizenzPruefenNoThread and read on the UI thread by UpdateUI.
  ''' </summary>
  Dim response As String

  Public Event OnServerResponse(ByVal command As String)

  Dim URL_LIVE As String = "http://www.service.example/ServiceSMS/ServiceIntraSell.asmx"
  Dim URL_LOCAL As String = "http://localhost:63973/ServiceIntraSell.asmx"
  Dim URL As String = URL_LIVE

  Dim LizenzCheck = New IntraSell_DLL.LizenzCheck
  ''' <summary>
  ''' A relative path, so it resolves against the process's current working directory.
  ''' </summary>
  Dim LIZENZFILE = "lizenz.lic"

  Public Sub UserControlLizenzCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    LoadData()
    ' The handler is attached only after Load, so responses raised before the control loads reach
    ' no handler.
    AddHandler OnServerResponse, AddressOf OnServerResponseHandler
  End Sub

  Private Delegate Sub DisplayResponse(response As String)
  Private Sub OnServerResponseHandler(ByVal command As String)
    ' The event is raised on the worker thread, so Invoke moves the work to the UI thread.
    ' UpdateUI takes no parameter, so the passed text is dropped and the shared response field is
    ' read instead.
    Invoke(New DisplayResponse(AddressOf UpdateUI), command)
  End Sub


    Public Sub UpdateUI()
        Try
            LabelErgebnis.Text = response
            LizenzVonLokeleDateiPruefen()
            Refresh()
            Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub

  Sub LoadData()
    Try
      TextBoxLizenzKey.Text = FunctionsVars.VarValue_Default("Lizenzcode", "Per Email an lizenz@service.example anfragen!")
      TextBoxFirma.Text = FunctionsVars.VarValue_Default("Firma", "Test")
      TextBoxUID.Text = FunctionsVars.VarValue_Default("Firma_UID", "ATU")
    Catch ex As Exception

    End Try

  End Sub

  Private Sub ButtonPing_Click(sender As Object, e As EventArgs) Handles ButtonPing.Click
    Try
      ' Only the license key is saved here. The company and UID sent with the request come from
      ' the stored values, not from the text boxes.
      FunctionsVars.SetVarValue("Lizenzcode", TextBoxLizenzKey.Text)
      LizenzPruefen()
    Catch ex As Exception
      ModuleMessages.HandleAppError(ex, Nothing, False)
    End Try
  End Sub

  Private Sub LizenzPruefen()
    Cursor = Cursors.IBeam
    ' The web call runs on a separate thread so the form stays responsive. The cursor is reset in
    ' UpdateUI.
    Dim Thread As New Threading.Thread(AddressOf LizenzPruefenNoThread)
    Thread.Start()
  End Sub


  Private Sub LizenzPruefenNoThread()

    Try
            Dim BasicHttpBinding = New BasicHttpBinding
            Dim EndpointAddress As New EndpointAddress(URL)
            Dim client As New ServiceIntraSell.ServiceIntraSellSoapClient(BasicHttpBinding, EndpointAddress)

            client.ChannelFactory.Endpoint.Address = New System.ServiceModel.EndpointAddress(URL)
            response = client.LizenzCheck(FunctionsVars.VarValue_Default("Firma", "Test"), FunctionsVars.VarValue_Default("Firma_UID", "ATU"), FunctionsVars.VarValue_Default("Lizenzcode", "Per Email an lizenz@service.example anfragen!"))

            ' The file is written only when the call succeeds, so after an error the previous
            ' license file stays in place.
            System.IO.File.WriteAllText(LIZENZFILE, response)
    Catch ex As Exception
      ' There is no separator, so a message "timeout" becomes "COMM_ERRORtimeout".
      response = "COMM_ERROR" + ex.Message
    Finally
            ' Raising the event in Finally means UpdateUI runs after both success and failure.
            RaiseEvent OnServerResponse(response)
    End Try

  End Sub

  Sub LizenzVonLokeleDateiPruefen()

    Try

            If System.IO.File.Exists(LIZENZFILE) Then
                Dim Json As String = System.IO.File.ReadAllText(LIZENZFILE)
                Dim Serializer As New Newtonsoft.Json.JsonSerializer

                Dim Ergebnis As Newtonsoft.Json.Linq.JObject
                Ergebnis = Newtonsoft.Json.JsonConvert.DeserializeObject(Json)

                LizenzCheck.Ergebnis = Ergebnis("Ergebnis")
                LizenzCheck.Gueltig = Ergebnis("Gueltig")
                ' DateTime.Parse uses the current culture to read both dates.
                LizenzCheck.GueltigBis = DateTime.Parse(Ergebnis("GueltigBis"))
                LizenzCheck.GueltigSeit = DateTime.Parse(Ergebnis("GueltigSeit"))

                ' A GueltigBis equal to today still counts as valid. A GueltigBis of yesterday
                ' forces Gueltig to False, even if the file says valid.
                If LizenzCheck.GueltigBis < Today() Then
                    LizenzCheck.Gueltig = False
                End If

                LabelStatus.Text = LizenzCheck.Ergebnis

            Else
                ' A missing file is treated as an expired license.
                LizenzCheck.Gueltig = False
                LizenzCheck.Ergebnis = "LIZENZ_ABGELAUFEN"
                LabelStatus.Text = LizenzCheck.Ergebnis
            End If

            If LizenzCheck.Gueltig Then
                LabelStatus.BackColor = Color.Green
            Else
                LabelStatus.BackColor = Color.Red
            End If


    Catch ex As Exception
      ' Malformed JSON, a missing key or a bad date ends up here. Any fields assigned before the
      ' failure keep their new values, and the label colour is left unchanged.
      WriteLog("LizenzVonLokeleDateiPruefen Error " & ex.Message)
            WriteLog(ex.StackTrace)

    End Try

  End Sub

  ''' <summary>
  ''' The file is reread on every call, and the control is shown only when the license is not valid.
  ''' </summary>
  Public Sub ShowFormFallsUngueltig()
    LizenzVonLokeleDateiPruefen()
    If Not LizenzCheck.Gueltig Then
            Me.Show()
    End If
  End Sub

  Public Function IsLizenzValid() As Boolean
    LizenzVonLokeleDateiPruefen()
    Return LizenzCheck.Gueltig
  End Function
End Class
