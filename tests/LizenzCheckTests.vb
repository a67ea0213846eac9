' The jobs of ../shared/JOBS.md, each through the licence form opened as Sub Main opens it, in a
' fresh working folder that holds the vars file and lizenz.lic.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit makes a new instance per test, so each test gets its own empty temp folder; tests run one
''' at a time because the working folder is process-wide.
''' </summary>
Public Class LizenzCheckTests
    Implements IDisposable

    ReadOnly StartFolder As String = Environment.CurrentDirectory
    ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    ''' <summary>
    ''' Set once for the class, so it also applies where no listener runs.
    ''' </summary>
    Shared Sub New()
        ' As in the README's start command: Mono's WCF client goes through the stand-in on this machine.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & ServiceIntraSellStandIn.PORT)
    End Sub

    Public Sub New()
        IO.Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
    End Sub

    ''' <summary>
    ''' Restoring the start folder first lets the temp folder be deleted with all files the test
    ''' wrote.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = StartFolder
        IO.Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Each argument becomes one Name=Value line, written before the form is built so its opening
    ''' reads them; DoEvents lets the opening events run.
    ''' </summary>
    Shared Function OpenForm(ParamArray Vars() As String) As BelviVan.FormLizenzCheck
        IO.File.WriteAllLines("vars.txt", Vars)
        Dim Form As New BelviVan.FormLizenzCheck()
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    Shared Function Find(Of T As Control)(Form As Form, Name As String) As T
        ' Searches nested controls and takes the first match; a missing name throws.
        Return DirectCast(Form.Controls.Find(Name, True)(0), T)
    End Function

    Shared Sub WaitFor(Condition As Func(Of Boolean))
        ' Pumps messages every 20 ms so form events run on this thread; after 30 seconds it gives
        ' up silently.
        Dim Till = Now.AddSeconds(30)
        Do Until Condition() OrElse Now > Till
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Shared Function ClickLizenzPruefen(Form As Form) As Label
        Find(Of Button)(Form, "ButtonPing").PerformClick()
        Dim LabelErgebnis = Find(Of Label)(Form, "LabelErgebnis")
        ' Its starting text changes once a result or error is written.
        WaitFor(Function() LabelErgebnis.Text <> "Ergebnis:")
        Return LabelErgebnis
    End Function

    <Fact>
    Sub OpeningShowsTheVarsFromTheStore()
        Using Form = OpenForm("Firma=Muster GmbH", "Firma_UID=ATU12345678", "Lizenzcode=ABC-123")
            Assert.Equal("Muster GmbH", Find(Of TextBox)(Form, "TextBoxFirma").Text)
            Assert.Equal("ATU12345678", Find(Of TextBox)(Form, "TextBoxUID").Text)
            Assert.Equal("ABC-123", Find(Of TextBox)(Form, "TextBoxLizenzKey").Text)
        End Using
    End Sub

    <Fact>
    Sub CheckSendsTheTypedKeyAndShowsTheRefusalInRed()
        Dim Printed As New IO.StringWriter
        ' Captures what the local service prints, so the values that reached it can be checked.
        Console.SetOut(Printed)
        Dim Listener = ServiceIntraSellStandIn.Start()
        Try
            Using Form = OpenForm("Firma=Muster GmbH")
                Find(Of TextBox)(Form, "TextBoxLizenzKey").Text = "KEY-42"
                Dim LabelErgebnis = ClickLizenzPruefen(Form)
                Assert.Equal("KEY-42", IntraSell_DLL.VarValue_Default("Lizenzcode", ""))
                ' No Firma_UID is in the vars, yet the UID expected here is ATU.
                Assert.Contains("LizenzCheck Firma=Muster GmbH UID=ATU Lizenzkey=KEY-42", Printed.ToString())
                Assert.Contains("""Ergebnis"":""LIZENZ_UNGUELTIG""", LabelErgebnis.Text)
                Assert.Equal(LabelErgebnis.Text, IO.File.ReadAllText("lizenz.lic"))
                Dim LabelStatus = Find(Of Label)(Form, "LabelStatus")
                Assert.Equal("LIZENZ_UNGUELTIG", LabelStatus.Text)
                Assert.Equal(Color.Red, LabelStatus.BackColor)
            End Using
        Finally
            ' Stopping makes GetContext throw, which ends the service's worker loop.
            Listener.Stop()
        End Try
    End Sub

    <Fact>
    Sub CheckWithNothingListeningShowsCommError()
        Using Form = OpenForm()
            ' No listener is started, so the call through the proxy port fails.
            Assert.StartsWith("COMM_ERROR", ClickLizenzPruefen(Form).Text)
        End Using
    End Sub

    <Fact>
    Sub PingReturnsTheServicesAnswerForTheFirma()
        Dim Listener = ServiceIntraSellStandIn.Start()
        Try
            Dim Client As New BelviVan.ServiceIntraSell.ServiceIntraSellSoapClient(New ServiceModel.BasicHttpBinding, New ServiceModel.EndpointAddress("http://localhost:63973/ServiceIntraSell.asmx"))
            Assert.Equal("Ping OK: Muster GmbH", Client.Ping("Muster GmbH"))
        Finally
            Listener.Stop()
        End Try
    End Sub

    <Fact>
    Sub LocalLicenceIsInvalidWithoutFileAndOnceExpired()
        ' The fresh folder has no lizenz.lic, so the licence must be invalid.
        Using Form = OpenForm()
            Dim Control = Find(Of BelviVan.UserControlLizenzCheck)(Form, "UserControlLizenzCheck1")
            Dim LabelStatus = Find(Of Label)(Form, "LabelStatus")
            Assert.False(Control.IsLizenzValid())
            Assert.Equal("LIZENZ_ABGELAUFEN", LabelStatus.Text)
            Assert.Equal(Color.Red, LabelStatus.BackColor)

            ' Gueltig is true but GueltigBis is yesterday, so the check must fail and stay red
            ' though the label shows LIZENZ_OK.
            IO.File.WriteAllText("lizenz.lic", "{""Ergebnis"":""LIZENZ_OK"",""Gueltig"":true,""GueltigSeit"":""2020-01-01"",""GueltigBis"":""" & Today.AddDays(-1).ToString("yyyy-MM-dd") & """}")
            Assert.False(Control.IsLizenzValid())
            Assert.Equal("LIZENZ_OK", LabelStatus.Text)
            Assert.Equal(Color.Red, LabelStatus.BackColor)
        End Using
    End Sub

    <Fact>
    Sub TimerShowsTheLeftFormAgainWhileTheLicenceIsInvalid()
        ' With no lizenz.lic, the hidden form must come back within WaitFor's 30 seconds.
        Using Form = OpenForm("LIZENZCHECK_TIMER=300")
            Find(Of Button)(Form, "ButtonVerlassen").PerformClick()
            Assert.False(Form.Visible)
            WaitFor(Function() Form.Visible)
            Assert.True(Form.Visible)
        End Using
    End Sub
End Class
