Imports System.Reflection
Imports System.Text

''' <summary>
''' Job 1: the batch VAT check, VER_DIC.IN to VER_DIC.OUT, against the stand-in's payers and VAT
''' numbers (stubs/AresStub/data.xml).
''' </summary>
Public Class VerDicTests

    ''' <summary>A line of VER_DIC.IN: the number in columns 0-13, the account in 14-43, then the bank.</summary>
    Private Shared Function Line(p_Dic As String, Optional p_Ucet As String = Nothing, Optional p_Banka As String = "") As String
        If p_Ucet Is Nothing Then Return p_Dic.PadRight(14)
        Return p_Dic.PadRight(14) & p_Ucet.PadRight(30) & p_Banka
    End Function

    <Fact>
    Public Sub EachLineGetsItsResult()
        Dim lIn = {Line("CZ25071351", "19-0000123457", "0800"),
                   Line("CZ25071351", "1002003004", "0100"),
                   Line("CZ25071351", "1111111111", "0100"),
                   Line("CZ25071351", "CZ6508000000192000145399"),
                   Line("CZ26140225"),
                   Line("CZ28304713", "1234567890", "0100"),
                   Line("CZ27795047", "5566778899", "5500"),
                   Line("CZ12345679"),
                   Line("DE123456789", "1234567890", "0100"),
                   Line("DE999999999"),
                   Line("D-12345"),
                   Line("", "1234567890", "0100"),
                   Chr(26),
                   Line("CZ26140225")}
        Dim lExpected = {"Ok", "Ucet neplatny od " & New Date(2015, 6, 30).ToString, "Nezverejneny ucet", "Ok", "Ok",
                         "Zadny zverejneny ucet", "Ano od " & New Date(2016, 3, 15).ToString, "Nenalezen", "Ok", "Nenalezen",
                         "Chybná kombimace státu a dič", "OK neplatce", "", ""}
        Assert.Equal(lIn.Zip(lExpected, Function(l, r) l & r), RunAres("VER_DIC", lIn, Encoding.Default))
    End Sub

    ''' <summary>
    ''' 120 payers go to the register in batches of 50, 50 and 20, and each line gets the answer for
    ''' its own number.
    ''' </summary>
    <Fact>
    Public Sub BatchesOf50AndTheRemainder()
        Dim lFirms = Stavmont()
        Dim lIn = lFirms.Select(Function(f) Line(f.@dic)).ToArray()
        Assert.Equal(lFirms.Select(Function(f) Line(f.@dic) & Answer(f)), RunAres("VER_DIC", lIn, Encoding.Default))
    End Sub

    ''' <summary>
    ''' A batch that the register answers with an error status (a number it can't take, at line 60)
    ''' reports "Chyba spojeni" on each of its 50 lines; the other batches keep their answers.
    ''' </summary>
    <Fact>
    Public Sub RefusedBatchReportsChybaSpojeni()
        Dim lFirms = Stavmont()
        lFirms.Insert(60, New XElement("firma", New XAttribute("dic", "CZ2607135I")))
        Dim lIn = lFirms.Select(Function(f) Line(f.@dic)).ToArray()
        Dim lExpected = lFirms.Select(Function(f, i) Line(f.@dic) & If(i >= 50 AndAlso i < 100, "Chyba spojeni", Answer(f)))
        Assert.Equal(lExpected, RunAres("VER_DIC", lIn, Encoding.Default))
    End Sub

    ''' <summary>120 payers of the stand-in's data.</summary>
    Private Shared Function Stavmont() As List(Of XElement)
        Dim lData = XElement.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..\..\..\..\..\stubs\AresStub\data.xml".Replace("\"c, Path.DirectorySeparatorChar)))
        Return lData.Descendants("firma").Where(Function(f) f.@nazev.StartsWith("STAVMONT")).Take(120).ToList()
    End Function

    ''' <summary>The register's answer for a payer of the stand-in's data, on a line without an account.</summary>
    Private Shared Function Answer(p_Firma As XElement) As String
        If p_Firma.@nespolehlivy IsNot Nothing Then Return "Ano od " & CDate(p_Firma.@nespolehlivy).ToString
        Return If(p_Firma.<ucet>.Any(), "Ok", "Zadny zverejneny ucet")
    End Function

    ''' <summary>
    ''' A standard account matches on number and bank, written with its prefix and the number padded
    ''' to ten digits; a nonstandard one on its number alone.
    ''' </summary>
    <Fact>
    Public Sub AccountMatching()
        Dim lForm As New frmARES
        lForm.g_AresInfo = {New ARES.InformaceOPlatciType With {
            .dic = "25071351", .nespolehlivyPlatce = ARES.NespolehlivyPlatceType.NE,
            .zverejneneUcty = {Ucet(New ARES.StandardniUcetType With {.predcisli = "19", .cislo = "123457", .kodBanky = "0800"}),
                               Ucet(New ARES.StandardniUcetType With {.cislo = "2000145399", .kodBanky = "2010"}),
                               Ucet(New ARES.NestandardniUcetType With {.cislo = "CZ6508000000192000145399"})}}}
        Dim lCheck = Function(p_Ucet As String, p_Banka As String) CStr(GetType(frmARES).GetMethod("Check_Dic", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lForm, {Line("CZ25071351", p_Ucet, p_Banka)}))
        Assert.Equal("Ok", lCheck("19-0000123457", "0800"))
        Assert.Equal("Nezverejneny ucet", lCheck("19-123457", "0800"))
        Assert.Equal("Ok", lCheck("2000145399", "2010"))
        Assert.Equal("Nezverejneny ucet", lCheck("2000145399", "0800"))
        Assert.Equal("Ok", lCheck("CZ6508000000192000145399", "0100"))
    End Sub

    Private Shared Function Ucet(p_Item As Object) As ARES.ZverejnenyUcetType
        Return New ARES.ZverejnenyUcetType With {.Item = p_Item}
    End Function

    ''' <summary>VIES's fault code INVALID_INPUT has its text; a failure with another message the generic one.</summary>
    <Fact>
    Public Sub ViesFaultTexts()
        Dim lSettings = StubSettings()
        Dim lForm As New frmARES
        Dim lVerify = GetType(frmARES).GetMethod("VatVerify", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim lArgs() As Object = {"D-12345", Nothing, Nothing, Nothing}
        Assert.False(CBool(lVerify.Invoke(lForm, lArgs)))
        Assert.Equal("Chybná kombimace státu a dič", lArgs(2))
        Dim lUrl = lSettings.ARES_VATCheck_checkVatService
        lSettings("ARES_VATCheck_checkVatService") = "http://127.0.0.1:1/checkVatService"
        Try
            lArgs = {"DE123456789", Nothing, Nothing, Nothing}
            Assert.False(CBool(lVerify.Invoke(lForm, lArgs)))
            Assert.Equal("Nespecifikovaná chyba", lArgs(2))
        Finally
            lSettings("ARES_VATCheck_checkVatService") = lUrl
        End Try
    End Sub

End Class
