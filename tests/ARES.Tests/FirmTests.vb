Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Jobs 2 to 6: the firm lookup by IČO, by name and town, the pick from the list, the typed search
''' and the error box, against the stand-in's firms (stubs/AresStub/data.xml).
''' </summary>
Public Class FirmTests

    ''' <summary>Job 2 as the accounting program runs it: GET_FIRM.IN beside ARES.exe.</summary>
    <Fact>
    Public Sub DetailByIcoWritesTheAnswerFile()
        Dim lOut = RunAres("GET_FIRM", {"ucetni@firma.cz", "25071351"}, Cp852)
        Assert.Equal({"25071351", "CZ25071351", "Vltava Obchod s.r.o.",
                      "14000", "Praha 4", "Na Pankráci 1683/5a",
                      "14000", "Praha 4", "Na Pankráci 1683/5a",
                      "Ok", "19-123457/0800", "2000145399/2010", "1002003004/0100"}, lOut)
    End Sub

    ''' <summary>
    ''' Job 2's answer lines for a text address (no delivery address), a firm without DIČ (a town
    ''' equal to its district, a house number alone) and an unreliable payer (a district that doesn't
    ''' start with the town).
    ''' </summary>
    <Fact>
    Public Sub DetailLinesFollowTheFirm()
        Assert.Equal({"71003282", "CZ71003282", "Jan Novák - Zahradnictví", "", "Lipová 12, 58601 Jihlava", "",
                      "", "Lipová 12, 58601 Jihlava", "", "Ok", "7700112233/0100"}, Detail("71003282"))
        Assert.Equal({"45639175", "", "Kovárna Horák s.r.o.", "28521", "Zbraslavice", "25",
                      "28521", "Zbraslavice", "Zbraslavice 25", "----"}, Detail("45639175"))
        Assert.Equal({"27795047", "CZ27795047", "Pivovar Rybník s.r.o.", "70200", "Ostrava Moravská Ostrava", "Nádražní 2950/14b",
                      "70200", "Ostrava", "Nádražní 2950/14b", "Nespolehlivý", "5566778899/5500"}, Detail("27795047"))
        Assert.Equal({"26182432", "CZ26182432", "Mlýn Dubina s.r.o.", "28002", "Kolín", "Mlýnská 412",
                      "28002", "Kolín", "Mlýnská 412", "Ok"}, Detail("26182432"))
    End Sub

    Private Function Detail(p_Ico As String) As String()
        Dim lForm = StartForm("ucetni@firma.cz", p_Ico)
        PumpUntil(Function() lForm.IsDisposed)
        Return AnswerLines()
    End Function

    <Fact>
    Public Sub UnknownIcoIsReported()
        Using lForm = StartForm("ucetni@firma.cz", "12345679")
            Assert.Equal("Taková firma neexistuje!", NextMessage())
            Assert.False(lForm.IsDisposed)
            Assert.Null(AnswerLines())
        End Using
    End Sub

    ''' <summary>Job 3: several firms fill the grid with IČO, name, "PSČ;town;street" and DPH.</summary>
    <Fact>
    Public Sub SearchByNameFillsTheGrid()
        Using lForm = StartForm("ucetni@firma.cz", "Vltava")
            PumpUntil(Function() lForm.tslPopis.Text = "Vyberte firmu ze seznamu!")
            Assert.Equal({"25071351|Vltava Obchod s.r.o.|14000;Praha 4;Na Pankráci 1683/5a|True",
                          "26140225|Vltava Servis a.s.|60200;Brno;Kounicova 688/12|True",
                          "28304713|Vltava Trans s.r.o.|37006;České Budějovice Suché Vrbné;Dobrovodská 1350|True"}, Rows(lForm))
        End Using
    End Sub

    ''' <summary>A text address fills the address cell alone; the 6th flag N clears DPH.</summary>
    <Fact>
    Public Sub GridRowOfTextAddressAndNonPayer()
        Using lForm = StartForm("ucetni@firma.cz", "ák")
            PumpUntil(Function() lForm.tslPopis.Text = "Vyberte firmu ze seznamu!")
            Assert.Equal({"71003282|Jan Novák - Zahradnictví|Lipová 12, 58601 Jihlava|True",
                          "45639175|Kovárna Horák s.r.o.|28521;Zbraslavice;25|False"}, Rows(lForm))
        End Using
    End Sub

    Private Function Rows(p_Form As frmARES) As String()
        Return p_Form.grdFirmy.Rows.Cast(Of DataGridViewRow).Select(
            Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))).ToArray()
    End Function

    ''' <summary>The town narrows the search; one firm found goes on as job 2.</summary>
    <Fact>
    Public Sub TownNarrowsToOneFirm()
        Dim lForm = StartForm("ucetni@firma.cz", "Vltava", "Brno")
        PumpUntil(Function() lForm.IsDisposed)
        Assert.Equal({"26140225", "CZ26140225", "Vltava Servis a.s."}, AnswerLines().Take(3))
    End Sub

    <Fact>
    Public Sub NoneOrTooManyFirmsAreReported()
        Using lForm = StartForm("ucetni@firma.cz", "Nikdo takový")
            Assert.Equal("Taková firma neexistuje!", NextMessage())
        End Using
        Using lForm = StartForm("ucetni@firma.cz", "STAVMONT")
            Assert.Equal("Tomuto zadání vyhovuje příliš firem!", NextMessage())
            Assert.Equal(0, lForm.grdFirmy.Rows.Count)
        End Using
    End Sub

    ''' <summary>Job 4: a double-click on a grid row writes that row's firm and closes the window.</summary>
    <Fact>
    Public Sub DoubleClickPicksTheRowsFirm()
        Dim lForm = StartForm("ucetni@firma.cz", "Vltava")
        PumpUntil(Function() lForm.tslPopis.Text = "Vyberte firmu ze seznamu!")
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
            lForm.grdFirmy, {New DataGridViewCellEventArgs(1, 2)})
        Assert.True(lForm.IsDisposed)
        Assert.Equal({"28304713", "CZ28304713", "Vltava Trans s.r.o."}, AnswerLines().Take(3))
    End Sub

    ''' <summary>Job 5: Vyhledat runs the search typed in the window.</summary>
    <Fact>
    Public Sub VyhledatRunsTheTypedSearch()
        Dim lForm = StartForm("ucetni@firma.cz")
        lForm.txtICO.Text = "26140225"
        lForm.btnHledat.PerformClick()
        Assert.True(lForm.IsDisposed)
        Assert.Equal("26140225", AnswerLines()(0))
    End Sub

    ''' <summary>
    ''' Job 6: a service that can't be reached, for the detail or for the list, gives the error box with
    ''' its own error, and the window closes.
    ''' </summary>
    <Fact>
    Public Sub UnreachableServiceShowsTheErrorAndCloses()
        Dim lSettings = StubSettings()
        For Each lService In {({"ARES_AresBasic_BasicService", "25071351"}), ({"ARES_AresStandard_StandardService", "Vltava"})}
            Dim lUrl = lSettings(lService(0))
            lSettings(lService(0)) = "http://127.0.0.1:1/Service"
            Try
                Dim lForm = StartForm("ucetni@firma.cz", lService(1))
                Dim lMessage = NextMessage()
                Assert.StartsWith("System.Net.WebException", lMessage)
                Assert.EndsWith(vbCrLf & "Pokuste se později", lMessage)
                PumpUntil(Function() lForm.IsDisposed)
                Assert.Null(AnswerLines())
            Finally
                lSettings(lService(0)) = lUrl
            End Try
        Next
    End Sub

End Class
