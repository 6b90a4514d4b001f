Imports System.Configuration
Imports System.Reflection
Imports System.Text
Imports System.Windows.Forms

''' <summary>
''' Runs ARES.exe as the accounting program does, or frmARES in this process on a request file,
''' against the stand-in that stubs/ARES.exe.config (this assembly's config) names.
''' </summary>
Friend Module AresHarness

    Friend ReadOnly Cp852 As Encoding = Encoding.GetEncoding(852)

    Sub New()
        ' Mono's settings provider reads the entry assembly's config, and a test domain has none, so
        ' the addresses in this assembly's config are handed to My.Settings here.
        Dim lSection = CType(ConfigurationManager.GetSection("applicationSettings/ARES.My.MySettings"), ClientSettingsSection)
        For Each lSetting As SettingElement In lSection.Settings
            Global.ARES.My.MySettings.Default(lSetting.Name) = lSetting.Value.ValueXml.InnerText
        Next
    End Sub

    ''' <summary>My.Settings, holding the stand-in's addresses (a test that changes one starts here).</summary>
    Function StubSettings() As Global.ARES.My.MySettings
        Return Global.ARES.My.MySettings.Default
    End Function

    ''' <summary>
    ''' Copies ARES.exe with this config into a new folder, puts NAME.IN beside it, runs it (with
    ''' the argument, if any) and returns the lines of NAME.OUT, or Nothing when it wrote none.
    ''' </summary>
    Function RunAres(p_Name As String, p_Lines As IEnumerable(Of String), p_Encoding As Encoding, Optional p_Arg As String = "") As String()
        Dim lBin = AppDomain.CurrentDomain.BaseDirectory
        Dim lDir = Path.Combine(Path.GetTempPath(), "ARES.Tests." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(lDir)
        For Each lFile In Directory.GetFiles(lBin, "ARES.exe").Concat(Directory.GetFiles(lBin, "System.*.dll"))
            File.Copy(lFile, Path.Combine(lDir, Path.GetFileName(lFile)))
        Next
        File.Copy(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile, Path.Combine(lDir, "ARES.exe.config"))
        File.WriteAllLines(Path.Combine(lDir, p_Name & ".IN"), p_Lines, p_Encoding)
        Using lProcess = Process.Start(New ProcessStartInfo("mono", "ARES.exe " & p_Arg) With {.WorkingDirectory = lDir, .UseShellExecute = False})
            If Not lProcess.WaitForExit(120000) Then lProcess.Kill()
            Assert.True(lProcess.HasExited AndAlso lProcess.ExitCode = 0, "ARES.exe did not close by itself")
        End Using
        Dim lOut = Path.Combine(lDir, p_Name & ".OUT")
        Return If(File.Exists(lOut), File.ReadAllLines(lOut, p_Encoding), Nothing)
    End Function

    ''' <summary>
    ''' The request and answer file of a form in this process. ARES.exe started with an argument X
    ''' reads X.IN beside itself; here the argument is the test runner's command line.
    ''' </summary>
    Function RequestFile(p_Extension As String) As String
        Return Path.Combine(Application.StartupPath, Interaction.Command() & "." & p_Extension)
    End Function

    ''' <summary>Shows frmARES on a request file (code page 852) holding these lines.</summary>
    Function StartForm(ParamArray p_Lines() As String) As frmARES
        File.WriteAllLines(RequestFile("IN"), p_Lines, Cp852)
        File.Delete(RequestFile("OUT"))
        ' A process of ARES.exe has one form, so no ThreadException handler of an earlier form stays.
        GetType(Application).GetField("ThreadException", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        Dim lForm As New frmARES
        lForm.Show()
        Return lForm
    End Function

    ''' <summary>The lines of the form's answer file, or Nothing when it wrote none.</summary>
    Function AnswerLines() As String()
        Return If(File.Exists(RequestFile("OUT")), File.ReadAllLines(RequestFile("OUT"), Cp852), Nothing)
    End Function

    ''' <summary>Runs the message loop until the condition holds (at most a minute).</summary>
    Sub PumpUntil(p_Done As Func(Of Boolean))
        Dim lEnd = Now.AddMinutes(1)
        While Not p_Done()
            Assert.True(Now < lEnd, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Pumps messages until a message box shows, closes it and returns its text (Mono's message box
    ''' keeps it in the field msgbox_text).
    ''' </summary>
    Function NextMessage() As String
        Dim lText As String = Nothing
        Using lTimer As New Timer With {.Interval = 50}
            AddHandler lTimer.Tick,
                Sub()
                    For Each lBox In Application.OpenForms.Cast(Of Form).ToList()
                        Dim lField = lBox.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If lField IsNot Nothing AndAlso lText Is Nothing Then
                            lText = CStr(lField.GetValue(lBox))
                            lBox.Close()
                        End If
                    Next
                End Sub
            lTimer.Start()
            PumpUntil(Function() lText IsNot Nothing)
        End Using
        Return lText
    End Function

End Module
