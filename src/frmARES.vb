' Looks up firms in the ARES register and checks VAT numbers, exchanging plain text request and
' answer files with another program in the startup folder. Load picks the mode: VER_DIC.IN with no
' command-line argument runs VerifyDic as a batch and writes VER_DIC.OUT, while GET_FIRM.IN, or an
' argument naming a .IN file, fills the search fields and lets tmrStart press Search. A search by
' IČO runs ParseSubject then GetSubject, and a search by name runs GetFirma then GetSubjects; both
' end by writing the answer to the request file with the OUT extension and closing the form. Each
' web call puts its request in AresZadosti and runs on a BackgroundWorker, which fills FirmySeznam
' or FirmyDetail, or Chyba through the completion handler. Meanwhile the UI thread pumps messages
' until the worker finishes, so only one call can run at a time.
Imports System.Text
Imports ARES.VATCheck
Imports ARES.AresBasic
Imports ARES.AresStandard
Imports System.Threading

Public Class frmARES
    ''' <summary>
    ''' Batch size for VerifyDic. Fewer DICs than this go out in one call, and this many or more are
    ''' sent in chunks of exactly this size.
    ''' </summary>
    Const g_MaxDic As Integer = 50
    ''' <summary>
    ''' DICs collected by VerifyDic, with the "CZ" prefix removed and trimmed, in the order of the
    ''' input lines.
    ''' </summary>
    Public g_AresDic() As String
    ''' <summary>
    ''' Answers from the VAT payer service, with the same length and index as g_AresDic. A slot is
    ''' Nothing where no answer came back, and Check_Dic searches this array by dic.
    ''' </summary>
    Public g_AresInfo() As ARES.InformaceOPlatciType
    ''' <summary>
    ''' Lines of VER_DIC.IN. VerifyDic appends each line's result to it in place and writes it out
    ''' again.
    ''' </summary>
    Public g_Requests() As String

    Private Property Firmy As DataTable
    Private Property EMail As String
    Private Property Result As String
    Private Property RequestFile As String
    Private Property FirmySeznam As AresStandard.Ares_odpovedi
    ''' <summary>
    ''' Untyped, so one property can carry either an AresStandard or an AresBasic request. Each
    ''' DoWork handler casts it to the type it needs.
    ''' </summary>
    Private Property AresZadosti
    ''' <summary>
    ''' Written on the worker thread by bgwDetail_DoWork. GetSubject reads it only after its wait
    ''' loop sees the worker no longer busy.
    ''' </summary>
    Private Property FirmyDetail As AresBasic.Ares_odpovedi
    Private Property Chyba As Exception

    ''' <summary>
    ''' Registered in Load for exceptions raised on the UI thread. These include the Chyba that
    ''' GetSubject and GetSubjects rethrow. It shows the error and closes the form, so nothing is
    ''' written to the OUT file.
    ''' </summary>
    Private Sub GlobalErrorHandling(ByVal Sender As Object, ByVal e As ThreadExceptionEventArgs)
        MessageBox.Show(e.Exception.ToString & vbCrLf & "Pokuste se později", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
    End Sub

    Private Sub frmARES_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler Application.ThreadException, AddressOf GlobalErrorHandling

        ' Command() returns the whole command-line argument string. Batch DIC checking runs only
        ' when no argument is given.
        If IO.File.Exists(Application.StartupPath & "\VER_DIC.IN") And Command() = "" Then
            Call VerifyDic()
        End If
        If IO.File.Exists(Application.StartupPath & "\GET_FIRM.IN") Or Command() <> "" Then
            Me.Text = "Vyhledání firmy na ARES"
            Dim llInput() As String
            Dim llItems As Integer
            If Command() = "" Then
                ' GET_FIRM files are read and written in DOS code page 852. The VER_DIC files use
                ' the default encoding.
                llInput = IO.File.ReadAllLines(Application.StartupPath & "\GET_FIRM.IN", Encoding.GetEncoding(852))
                Me.RequestFile = Application.StartupPath & "\GET_FIRM.IN"
            Else
                ' The argument is a base name. For example, the argument REQ1 reads REQ1.IN from
                ' the startup folder, and the answer later goes to REQ1.OUT through
                ' ChangeExtension.
                llInput = IO.File.ReadAllLines(Application.StartupPath & "\" & Command() & ".IN", Encoding.GetEncoding(852))
                Me.RequestFile = Application.StartupPath & "\" & Command() & ".IN"
            End If
            Me.EMail = llInput(0)
            llItems = llInput.Length
            If llItems > 2 Then Me.txtObec.Text = llInput(2)
            If llItems > 1 Then
                ' Val reads only the leading numeric part of the first six characters. "12345679"
                ' gives 123456 and fills the IČO field, while "Firma s.r.o." gives 0 and fills the
                ' name field. Setting txtICO fires txtICO_TextChanged, which disables the name and
                ' town boxes.
                If Val(Strings.Left(llInput(1), 6)) <> 0 Then
                    Me.txtICO.Text = llInput(1)
                Else
                    Me.txtNazev.Text = llInput(1)
                End If
            End If
            Me.Firmy = New DataTable
            ' The DPH column is Boolean, so the grid shows it as a checkbox. The widths below can
            ' be set only because binding DataSource first has generated the columns.
            Me.Firmy.Columns.Add(New DataColumn("ICO", Type.GetType("System.String")))
            Me.Firmy.Columns.Add(New DataColumn("FIRMA", Type.GetType("System.String")))
            Me.Firmy.Columns.Add(New DataColumn("ADRESA", Type.GetType("System.String")))
            Me.Firmy.Columns.Add(New DataColumn("DPH", Type.GetType("System.Boolean")))
            With grdFirmy
                .DataSource = Me.Firmy
                .EnableHeadersVisualStyles = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.DarkGray
                .ColumnHeadersDefaultCellStyle.ForeColor = Color.Yellow
                .ColumnHeadersDefaultCellStyle.Font = New Font("Courier New", 10, FontStyle.Bold)
                .Columns("ICO").Width = 100
                .Columns("ICO").HeaderText = "IČO"
                .Columns("FIRMA").Width = 300
                .Columns("FIRMA").HeaderText = "Firma"
                .Columns("ADRESA").Width = 600
                .Columns("ADRESA").HeaderText = "Adresa"
                .Columns("DPH").Width = 40
            End With
            If llItems > 1 AndAlso llInput(1) <> "" Then
                Me.tmrStart.Enabled = True
                Me.tmrStart.Start()
            End If
       End If
    End Sub

    ''' <summary>
    ''' Searches by name and town and returns the record count. A negative count means too many
    ''' matches and 0 means none; both leave the form open with a message. One match goes straight
    ''' to the detail query, writes the OUT file and closes. More than one fills the grid for the
    ''' user to double-click.
    ''' </summary>
    Private Function GetFirma() As Integer
        Me.Result = ""
        Dim lResult As AresStandard.odpoved
        Dim liPocet As Integer

        Me.Firmy.Rows.Clear()
        ' Lets the cleared grid repaint before the blocking search starts.
        Application.DoEvents()
        lResult = GetSubjects(txtNazev.Text.Trim, txtObec.Text.Trim)
        liPocet = lResult.Pocet_zaznamu
        If liPocet < 0 Then
            MessageBox.Show("Tomuto zadání vyhovuje příliš firem!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.tslPopis.Text = "Zadejte údaje o firmě"
        ElseIf liPocet = 0 Then
            MessageBox.Show("Taková firma neexistuje!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.tslPopis.Text = "Zadejte údaje o firmě"
        ElseIf liPocet = 1 Then
            Call ParseSubject(lResult.Zaznam(0).ICO)
            IO.File.WriteAllText(IO.Path.ChangeExtension(Me.RequestFile, "OUT"), Me.Result, Encoding.GetEncoding(852))
            Me.Close()
        Else
            Dim lAdr As AresStandard.adresa_ARES
            Dim lJmeno As String
            Dim lFirma As AresStandard.zaznam
            Dim lAdresa, lMesto As String

            For Each lFirma In lResult.Zaznam
                lAdr = lFirma.Identifikace.Adresa_ARES
                lAdresa = ""
                lMesto = ""
                lJmeno = ""
                With lAdr
                    ' The address is either built from its parts or, when ARES gives it as text,
                    ' taken whole. The ADRESA cell then holds "PSC;town;street", for example
                    ' "11000;Praha 4;Hlavní 123/4a".
                    If .Adresa_textem Is Nothing Then
                        If .Cislo_domovniSpecified Then lAdresa = .Cislo_domovni.ToString
                        If .Cislo_orientacni <> "" Then
                            ' House number and orientation number are joined by "/". For example,
                            ' 123 and "4a" give "123/4a", and only "4a" gives "4a".
                            lAdresa = IIf(lAdresa = "", "", lAdresa & "/") + .Cislo_orientacni
                        End If
                        If .Nazev_ulice <> "" Then lAdresa = .Nazev_ulice & " " & lAdresa
                        If Not .Nazev_casti_obce Is Nothing Then lJmeno = .Nazev_casti_obce
                        ' Town choice: obec "Praha" with part "Praha 4" gives "Praha 4" because
                        ' the part already starts with the obec. Obec "X" with part "Y" gives "X
                        ' Y", and with no part it gives "X".
                        If .Nazev_obce = lJmeno Then
                            lMesto = .Nazev_obce
                        ElseIf lJmeno.StartsWith(.Nazev_obce) Then
                            lMesto = lJmeno
                        Else
                            lMesto = .Nazev_obce + IIf(lJmeno = "", "", " " & lJmeno)
                        End If
                        ' The DPH checkbox is ticked when the sixth character of Priznaky_subjektu
                        ' is "A". The flag string must therefore have at least six characters.
                        Firmy.Rows.Add(lFirma.ICO, lFirma.Obchodni_firma, lFirma.Identifikace.Adresa_ARES.PSC & ";" & lMesto & ";" & lAdresa, _
                                       lFirma.Priznaky_subjektu.Substring(5, 1) = "A")
                    Else
                        lMesto = .Adresa_textem
                        Firmy.Rows.Add(lFirma.ICO, lFirma.Obchodni_firma, lMesto, lFirma.Priznaky_subjektu.Substring(5, 1) = "A")
                    End If
                End With
            Next
            Me.grdFirmy.DataSource = Me.Firmy
        End If
        Return liPocet
    End Function

    ''' <summary>
    ''' Builds a Basic query for one IČO and runs it on bgwDetail. It returns the first VBAS record,
    ''' or Nothing when ARES has none, which ParseSubject turns into an empty Result.
    ''' </summary>
    Private Function GetSubject(ByVal p_ICO As String) As AresBasic.vypis_basic
        Dim lPekneOdpoved As AresBasic.Ares_odpovedi
        Dim lDotaz As New AresBasic.Ares_dotazy

        lDotaz.user_mail = Me.EMail
        lDotaz.vystup_format = AresBasic.vystup_format.XML
        lDotaz.dotaz_typ = AresBasic.ares_dotaz_typ.Basic
        lDotaz.dotaz_pocet = 1
        lDotaz.dotaz_datum_cas = Now()

        Dim lditem(0) As AresBasic.dotaz
        lditem(0) = New AresBasic.dotaz
        lditem(0).Pomocne_ID = 1
        Dim lItem(0) As String
        lItem(0) = p_ICO
        ' Items and ItemsElementName are parallel arrays. The ICO entry at index 0 tells the
        ' serializer which element Items(0) is written as.
        lditem(0).Items = lItem
        Dim lItemType(0) As AresBasic.ItemsChoiceType
        lItemType(0) = AresBasic.ItemsChoiceType.ICO
        lditem(0).ItemsElementName = lItemType
        lDotaz.Dotaz = lditem

        Me.tslPopis.Text = "Načítám detailní údaje o firmě!"
        Me.tslRotace.Visible = True
        ' Cleared before the run so that a result left from an earlier query cannot pass the
        ' Nothing check below as success.
        Me.FirmyDetail = Nothing
        Me.AresZadosti = lDotaz
        Me.bgwDetail.RunWorkerAsync()
        ' Pumps messages so the status strip keeps painting. An exception in DoWork is caught by
        ' the BackgroundWorker, which leaves FirmyDetail Nothing and hands the exception to Chyba.
        While Me.bgwDetail.IsBusy
            Application.DoEvents()
        End While
        Me.tslRotace.Visible = False
        lPekneOdpoved = Me.FirmyDetail
        ' Rethrown on the UI thread, so the exception reaches the caller and from there the
        ' ThreadException handler.
        If lPekneOdpoved Is Nothing Then Throw Me.Chyba
        If lPekneOdpoved.Odpoved(0).VBAS Is Nothing Then Return Nothing
        Return lPekneOdpoved.Odpoved(0).VBAS(0)
    End Function

    ''' <summary>
    ''' Builds a Standard free-text query by firm name, capped at 200 records. The town is added
    ''' only when one is given. The query runs on bgwSeznam with the same wait-and-rethrow pattern
    ''' as GetSubject.
    ''' </summary>
    Private Function GetSubjects(ByVal p_Nazev As String, Optional ByVal p_Obec As String = "") As AresStandard.odpoved
        Dim lDotaz As New AresStandard.Ares_dotazy

        lDotaz.user_mail = Me.EMail
        lDotaz.vystup_format = AresStandard.vystup_format.XML
        lDotaz.dotaz_typ = AresStandard.ares_dotaz_typ.Standard
        lDotaz.dotaz_pocet = 1
        lDotaz.dotaz_datum_cas = Now()

        Dim lditem(0) As AresStandard.dotaz
        lditem(0) = New AresStandard.dotaz
        lditem(0).Pomocne_ID = 1
        lditem(0).Max_pocet = 200
        lditem(0).Klicove_polozky = New AresStandard.klicove_polozky
        lditem(0).Klicove_polozky.Obchodni_firma = p_Nazev
        If p_Obec <> "" Then lditem(0).Nazev_obce = p_Obec
        lditem(0).Typ_vyhledani = AresStandard.ares_vyber_typ.FREE
        lDotaz.Dotaz = lditem

        Me.tslPopis.Text = "Načítám seznam firem!"
        Me.tslRotace.Visible = True
        Me.FirmySeznam = Nothing
        Me.AresZadosti = lDotaz
        Me.bgwSeznam.RunWorkerAsync()
        While Me.bgwSeznam.IsBusy
            Application.DoEvents()
        End While

        Me.tslRotace.Visible = False
        ' Set for every outcome. GetFirma overwrites it when the count is 0 or negative.
        Me.tslPopis.Text = "Vyberte firmu ze seznamu!"

        If Me.FirmySeznam Is Nothing Then Throw Me.Chyba
        Return Me.FirmySeznam.Odpoved(0)
    End Function

    ''' <summary>
    ''' Fills Result with a fixed line layout. The lines are: IČO, DIC or blank, firm name, three
    ''' address lines (PSC, town, street, or blank, text address, blank), then three lines from AD
    ''' (or blank, text address, blank). After that come a VAT status line and one line per
    ''' published standard account. Result is "" when GetSubject finds nothing.
    ''' </summary>
    Private Sub ParseSubject(ByVal p_ICO As String)
        Dim lPekneOdpoved As AresBasic.vypis_basic
        Dim lAdresa As String, lMesto As String
        Dim lSB As New System.Text.StringBuilder

        lPekneOdpoved = GetSubject(p_ICO)

        If lPekneOdpoved Is Nothing Then
            Me.Result = ""
        Else
            With lPekneOdpoved
                lSB.AppendLine(.ICO.Value)
                If .DIC Is Nothing Then
                    lSB.AppendLine("")
                Else
                    lSB.AppendLine(.DIC.Value)
                End If
                lSB.AppendLine(.OF.Value)
                If .AA.AT Is Nothing Then
                    lSB.AppendLine(.AA.PSC)
                    lAdresa = ""
                    lMesto = ""
                    If .AA.CDSpecified Then lAdresa = .AA.CD.ToString
                    If .AA.CO <> "" Then lAdresa = IIf(lAdresa = "", "", lAdresa & "/") + .AA.CO
                    If .AA.NU <> "" Then lAdresa = .AA.NU & " " & lAdresa
                    ' The AndAlso guard keeps StartsWith from being called on a missing NCO. In
                    ' VB, Nothing compares equal to "", so the test is False for both Nothing and
                    ' "".
                    If .AA.N = .AA.NCO Then
                        lMesto = .AA.N
                    ElseIf .AA.NCO <> "" AndAlso .AA.NCO.StartsWith(.AA.N) Then
                        lMesto = .AA.NCO
                    Else
                        lMesto = .AA.N & IIf(.AA.NCO = "", "", " " & .AA.NCO)
                    End If
                    lSB.AppendLine(lMesto)
                    lSB.AppendLine(lAdresa)
                Else
                    lSB.AppendLine("")
                    lSB.AppendLine(.AA.AT)
                    lSB.AppendLine("")
                End If
                If Not .AD Is Nothing Then
                    ' PB is split around its sixth character: "12345 Abc" gives "12345" and "Abc".
                    ' The string must be at least six characters long.
                    lSB.AppendLine(.AD.PB.Substring(0, 5))
                    lSB.AppendLine(.AD.PB.Substring(6))
                    lSB.AppendLine(.AD.UC)
                Else
                    lSB.AppendLine("")
                    lSB.AppendLine(.AA.AT)
                    lSB.AppendLine("")
                End If
                ' A one-slot array for the single DIC; the answer is read back from slot 0 after
                ' the call.
                Dim lAresInfo(0) As ARES.InformaceOPlatciType
                If Not .DIC Is Nothing Then
                    Dim my_DIC = New String() {lPekneOdpoved.DIC.Value}
                    Dim llCRP As New ARES.rozhraniCRPDPH
                    Dim llStatus As ARES.StatusType
                    llStatus = llCRP.getStatusNespolehlivyPlatce(my_DIC, lAresInfo)
                    ' Any status code other than 0 gives the line "Error" and no account lines.
                    If llStatus.statusCode = 0 Then
                        If lAresInfo(0).nespolehlivyPlatce = ARES.NespolehlivyPlatceType.ANO Then
                            lSB.AppendLine("Nespolehlivý")
                        Else
                            lSB.AppendLine("Ok")
                        End If

                        Dim lZverejnenyUcet As ARES.ZverejnenyUcetType
                        If lAresInfo(0).zverejneneUcty IsNot Nothing Then
                            For Each lZverejnenyUcet In lAresInfo(0).zverejneneUcty
                                If TypeOf lZverejnenyUcet.Item Is ARES.StandardniUcetType Then
                                    Dim lUcet As ARES.StandardniUcetType = CType(lZverejnenyUcet.Item, ARES.StandardniUcetType)
                                    ' Formats an account as prefix-number/bank, for example
                                    ' "19-123457/0100", or "123457/0100" with no prefix. Unlike
                                    ' Check_Dic, the number here is not zero-padded.
                                    lSB.AppendLine(IIf(lUcet.predcisli Is Nothing, "", lUcet.predcisli & "-") + lUcet.cislo + "/" + lUcet.kodBanky)
                                End If
                            Next
                        End If
                    Else
                        lSB.AppendLine("Error")
                    End If
                Else
                    lSB.AppendLine("----")
                End If
            End With
            Me.Result = lSB.ToString
        End If
    End Sub

    ''' <summary>
    ''' Checks the IČO checksum. The first seven digits are weighted 8 down to 2, and the sum is
    ''' taken mod 11. A remainder of 0 gives check digit 1, a remainder of 1 gives 0, and any other
    ''' remainder r gives 11 − r. For "12345679": 8+14+18+20+20+18+14=112, 112 mod 11 = 2, and 11 −
    ''' 2 = 9 matches the last digit.
    ''' </summary>
    Private Function VerifyIco() As Boolean
        Dim i As Integer, lResult As Integer
        Dim lKontrolni As Object, sum As Integer

        If txtICO.Text.Trim.Length <> 8 Then Return False
        If Not IsNumeric(txtICO.Text.Trim) Then Return False
        sum = 0
        For i = 0 To 6
            sum += Integer.Parse(txtICO.Text.Substring(i, 1)) * (8 - i)
        Next
        lResult = sum Mod 11
        lKontrolni = IIf(lResult = 0, "1", IIf(lResult = 1, "0", (11 - lResult).ToString))
        VerifyIco = (lKontrolni = txtICO.Text.Substring(7, 1))
    End Function

    ''' <summary>
    ''' Batch mode. It collects the CZ DICs from VER_DIC.IN, asks the VAT payer service about all of
    ''' them, and appends a verdict to every line up to the Chr(26) end marker. It then writes
    ''' VER_DIC.OUT and closes the form.
    ''' </summary>
    Private Sub VerifyDic()
        Dim ldCRP As ARES.rozhraniCRPDPH
        Dim llStatus As ARES.StatusType
        Dim i As Integer, lai As Integer
        Dim lActDicCounter As Integer

        'vytahnu informace o vsech dicech
        lActDicCounter = -1
        g_Requests = IO.File.ReadAllLines(Application.StartupPath & "\VER_DIC.IN")
        Dim lActDic As String = "--"
        For i = 0 To g_Requests.Length - 1
            ' Chr(26) is the DOS end-of-file character. Lines after it are neither read here nor
            ' checked below, but are written out unchanged.
            If g_Requests(i) = Chr(26) Then Exit For
            ' A line that begins with the same 14 characters as the last collected DIC is skipped,
            ' so a DIC repeated on adjacent lines is queried once. A repeat further down is
            ' queried again.
            If g_Requests(i).StartsWith(lActDic) Then Continue For
            If g_Requests(i).ToUpper.StartsWith("CZ") Then
                lActDic = g_Requests(i).Substring(0, 14)
                lActDicCounter += 1
                ReDim Preserve g_AresDic(lActDicCounter)
                ' The first 14 characters hold the DIC, so a CZ line must be at least 14 long.
                ' "CZ12345678    " is stored as "12345678".
                g_AresDic(lActDicCounter) = lActDic.Substring(2).Trim
            End If
        Next i
        ReDim g_AresInfo(lActDicCounter)

        ldCRP = New ARES.rozhraniCRPDPH
        'pokud je mene, jak 50, tak to v pohode udelam
        If g_AresInfo.Length < g_MaxDic Then
            llStatus = ldCRP.getStatusNespolehlivyPlatce(g_AresDic, g_AresInfo)
            ' As in ParseSubject only status code 0 is read. Otherwise, or where the answer is short,
            ' the slots stay empty and their lines report "Chyba spojeni".
            If llStatus.statusCode <> 0 Then g_AresInfo = Nothing
            ' Restores the full length after the array was set to Nothing, or trims it when the
            ' answer is longer than the number of DICs sent. This keeps the slots aligned with
            ' g_AresDic.
            ReDim Preserve g_AresInfo(lActDicCounter)
        Else
            'pokud je vice, jak 50, tak po padesati
            Dim lMiniBatch(0) As String
            Dim lMiniAres(0) As ARES.InformaceOPlatciType
            Dim lia As Integer = -1
            For i = 0 To g_AresInfo.Length - 1
                lia += 1
                ' ReDim Preserve with lia = 0 at the start of each chunk shrinks both arrays back
                ' to one slot. Each chunk therefore starts empty even though the arrays are
                ' reused.
                ReDim Preserve lMiniBatch(lia)
                ReDim Preserve lMiniAres(lia)
                lMiniBatch(lia) = g_AresDic(i)
                If lia = g_MaxDic - 1 Then
                    llStatus = ldCRP.getStatusNespolehlivyPlatce(lMiniBatch, lMiniAres)
                    If llStatus.statusCode <> 0 Then lMiniAres = Nothing
                    ReDim Preserve lMiniAres(g_MaxDic - 1)
                    For lai = 0 To g_MaxDic - 1
                        ' Copies a full chunk back to its slots. At i = 49 the chunk fills slots
                        ' 0–49, and at i = 99 it fills slots 50–99.
                        g_AresInfo(lai + i + 1 - g_MaxDic) = lMiniAres(lai)
                    Next
                    lia = -1
                End If
            Next
            ' Leftover DICs after the last full chunk, lia + 1 of them. With 120 DICs, lia = 19
            ' and slot lai + 120 − 1 − 19 gives slots 100–119.
            If lia <> -1 Then
                llStatus = ldCRP.getStatusNespolehlivyPlatce(lMiniBatch, lMiniAres)
                If llStatus.statusCode <> 0 Then lMiniAres = Nothing
                ReDim Preserve lMiniAres(lia)
                For lai = 0 To lia
                    g_AresInfo(lai + g_AresInfo.Length - 1 - lia) = lMiniAres(lai)
                Next
            End If
        End If

        'projedu vsechny radky a verifikuju, ptak pridam vysledek na konec
        For i = 0 To g_Requests.Length - 1
            If g_Requests(i) = Chr(26) Then Exit For
            ' The verdict is appended straight after the line's text, with no separator.
            g_Requests(i) = g_Requests(i) & Check_Dic(g_Requests(i))
        Next i

        IO.File.WriteAllLines(Application.StartupPath & "\VER_DIC.OUT", g_Requests)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the verdict for one fixed-column line. Columns 1–14 hold the DIC, 15–44 the account
    ''' and 45 onward the bank code. A line longer than 14 characters must therefore be at least 44
    ''' characters long. Non-CZ DICs go to VIES; CZ DICs are looked up in g_AresInfo and then
    ''' matched against their published accounts.
    ''' </summary>
    Private Function Check_Dic(ByVal p_In As String) As String
        Dim lDic, lUcet, lBanka As String


        lDic = p_In.Substring(0, 14).Trim
        If p_In.Length > 14 Then
            lUcet = p_In.Substring(14, 30).Trim
            lBanka = p_In.Substring(44).Trim
        Else
            ' With only a DIC on the line, the blank account matches no published account. The
            ' line is then accepted by the length test after the account loop.
            lUcet = Space(16)
            lBanka = Space(4)
        End If

        'verifikace neplatiteluvDPHch
        If Not p_In.ToUpper.StartsWith("CZ") Then
            ' A blank DIC on a non-CZ line is taken as a non-payer. Any other DIC is sent to VIES
            ' with its country prefix, and a failure returns the code text set by VatVerify.
            If lDic.Trim = "" Then Return "OK neplatce"
            Dim ldDt As Date
            Dim lsKod As String = ""
            Dim lsText As String = ""
            If Not VatVerify(lDic.ToUpper, ldDt, lsKod, lsText) Then
                Return lsKod
            Else
                Return "Ok"
            End If
        End If

        Dim lAres As ARES.InformaceOPlatciType
        For Each lAres In g_AresInfo
            ' Slots are compared without the "CZ" prefix, as stored by VerifyDic. When no slot
            ' matches, or the slot is empty, the loop ends in "Chyba spojeni".
            If lAres IsNot Nothing AndAlso lAres.dic = lDic.Substring(2) Then
                If lAres.nespolehlivyPlatce = ARES.NespolehlivyPlatceType.NENALEZEN Then
                    Return "Nenalezen"
                ElseIf lAres.nespolehlivyPlatce = ARES.NespolehlivyPlatceType.ANO Then
                    Return "Ano od " & lAres.datumZverejneniNespolehlivosti.ToString
                Else
                    If lAres.zverejneneUcty Is Nothing Then
                        Return "Zadny zverejneny ucet"
                    Else
                        Dim lZverejnenyUcet As ARES.ZverejnenyUcetType
                        For Each lZverejnenyUcet In lAres.zverejneneUcty
                            If TypeOf lZverejnenyUcet.Item Is ARES.StandardniUcetType Then
                                Dim lUcet_1 As ARES.StandardniUcetType = CType(lZverejnenyUcet.Item, ARES.StandardniUcetType)
                                Dim lCisloUctu As String
                                If lUcet_1.predcisli Is Nothing Then
                                    lCisloUctu = lUcet_1.cislo
                                Else
                                    ' With a prefix, the number is zero-padded to ten digits.
                                    ' Prefix "19" and number "123457" give "19-0000123457", which
                                    ' must match the account column exactly.
                                    lCisloUctu = lUcet_1.predcisli & "-" & lUcet_1.cislo.PadLeft(10, "0"c)
                                End If
                                If lCisloUctu = lUcet And lUcet_1.kodBanky = lBanka Then
                                    If lZverejnenyUcet.datumZverejneniUkonceniSpecified Then
                                        Return "Ucet neplatny od " & lZverejnenyUcet.datumZverejneniUkonceni.ToString
                                    Else
                                        Return "Ok"
                                    End If
                                End If
                            Else
                                ' Any account that is not a StandardniUcetType is treated as a
                                ' NestandardniUcetType. Only its number is compared, never the
                                ' bank code.
                                Dim lUcet_1 As ARES.NestandardniUcetType = CType(lZverejnenyUcet.Item, ARES.NestandardniUcetType)
                                If lUcet_1.cislo = lUcet Then
                                    If lZverejnenyUcet.datumZverejneniUkonceniSpecified Then
                                        Return "Ucet neplatny od " & lZverejnenyUcet.datumZverejneniUkonceni.ToString
                                    Else
                                        Return "Ok"
                                    End If
                                End If
                            End If
                        Next
                        ' No account matched. A line holding only a DIC still counts as Ok, but a
                        ' line naming an account gets "Nezverejneny ucet".
                        If p_In.Length = 14 Then Return "Ok"
                        Return "Nezverejneny ucet"
                    End If
                End If
            End If
        Next lAres

        Return "Chyba spojeni"

    End Function

    'Overeni DIC ze systemu VAT TAXATION SERVIS EU
    Private Function VatVerify(ByVal p_DIC As String, ByRef p_Date As Date, ByRef p_Code As String, ByRef p_Address As String) As Boolean
        Dim lVies As New checkVatService
        Dim li_Pocitadlo As Integer
        Dim lsStat As String
        Dim lsDIC As String
        Dim llOK As Boolean
        Dim lsJmeno As String
        Dim lsAdresa As String

        lsStat = p_DIC.Trim.Substring(0, 2)
        lsDIC = p_DIC.Trim.Substring(2)
        llOK = False
        lsJmeno = ""
        lsAdresa = ""
        ' Retry budget: the first two exceptions each use one unit and try again, so checkVat is
        ' called at most three times. The third failure is mapped to a message.
        li_Pocitadlo = 2

        Do
            Try
                p_Date = lVies.checkVat(lsStat, lsDIC, llOK, lsJmeno, lsAdresa)
                ' A number that VIES answers as not valid is reported as the register's "Nenalezen".
                If Not llOK Then p_Code = "Nenalezen"
                Exit Do
            Catch ex As Exception
                Dim lstext As String

                If li_Pocitadlo > 0 Then
                    li_Pocitadlo -= 1
                    Continue Do
                End If
                lstext = ex.Message
                ' The exception message is compared to the service's fault code strings; any other
                ' message gives the generic text. p_Code is set only when the number is not Ok.
                If lstext = "INVALID_INPUT" Then
                    p_Code = "Chybná kombimace státu a dič"
                ElseIf lstext = "SERVICE_UNAVAILABLE" Then
                    p_Code = "Server ověření je nedostupný"
                ElseIf lstext = "MS_UNAVAILABLE" Then
                    p_Code = "Server pro stát '" & lsStat & "' nefunguje"
                ElseIf lstext = "TIMEOUT" Then
                    p_Code = "Server ověření neodpověděl včas"
                ElseIf lstext = "SERVER_BUSY" Then
                    p_Code = "Server ověření je přetížen"
                Else
                    p_Code = "Nespecifikovaná chyba"
                End If
                llOK = False
                Exit Do
            End Try
        Loop
        Return llOK
    End Function

    Private Sub txtICO_TextChanged(sender As Object, e As EventArgs) Handles txtICO.TextChanged
        ' Search is enabled for an empty IČO, which means a name search, or for one with a valid
        ' checksum. Name and town are locked while an IČO is typed, so a search is by one or the
        ' other.
        Me.btnHledat.Enabled = (Me.txtICO.Text = "" OrElse VerifyIco())
        Me.txtObec.Enabled = (Me.txtICO.Text = "")
        Me.txtNazev.Enabled = (Me.txtICO.Text = "")
    End Sub

    Private Sub btnHledat_Click(sender As Object, e As EventArgs) Handles btnHledat.Click
        ' Disabled during the search because the wait loops pump messages. Another click could
        ' otherwise start a second query while a worker is still busy.
        Me.Container.Enabled = False
        If Me.txtICO.Text.Trim <> "" Then
            ParseSubject(Me.txtICO.Text.Trim)
            If Me.Result = "" Then
                MessageBox.Show("Taková firma neexistuje!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.tslPopis.Text = "Zadejte údaje o firmě"
            Else
                IO.File.WriteAllText(IO.Path.ChangeExtension(Me.RequestFile, "OUT"), Me.Result, Encoding.GetEncoding(852))
                Me.Close()
            End If
        Else
            ' The count is not needed here, because GetFirma shows its own messages and handles
            ' the single-match case.
            GetFirma()
        End If
        Me.Container.Enabled = True
    End Sub

    Private Sub grdFirmy_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdFirmy.CellDoubleClick
        Dim lPom As String
        ' A row index of −1 is the header row, which holds no firm.
        If e.RowIndex < 0 Then Exit Sub
        lPom = CType(grdFirmy.Rows(e.RowIndex).Cells("ICO").Value, String)
        ParseSubject(lPom)
        IO.File.WriteAllText(IO.Path.ChangeExtension(Me.RequestFile, "OUT"), Me.Result, Encoding.GetEncoding(852))
        Me.Close()
    End Sub

    Private Sub tmrStart_Tick(sender As Object, e As EventArgs) Handles tmrStart.Tick
        ' Stopped first so the automatic search runs only once.
        Me.tmrStart.Stop()
        Me.tmrStart.Enabled = False
        ' Mono fires timer ticks outside the window procedure, so an exception here would end the
        ' program; it is handed to the ThreadException handler, as Windows does for a tick.
        Try
            Me.btnHledat.PerformClick()
        Catch ex As Exception
            Application.OnThreadException(ex)
        End Try
    End Sub


    Private Sub bgwSeznam_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwSeznam.DoWork
        ' Runs on a pool thread and only stores the answer. Exceptions are left for the
        ' BackgroundWorker to pass to RunWorkerCompleted.
        Dim lAres As New AresStandard.StandardService
        Me.FirmySeznam = lAres.GetXmlFile(CType(Me.AresZadosti, AresStandard.Ares_dotazy))
    End Sub

    Private Sub bgwDetail_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwDetail.DoWork
        Dim lAres As New AresBasic.BasicService
        Me.FirmyDetail = lAres.GetXmlFile(CType(Me.AresZadosti, AresBasic.Ares_dotazy))
    End Sub

    Private Sub bgw_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwSeznam.RunWorkerCompleted, bgwDetail.RunWorkerCompleted
        ' e.Error is Nothing on success, so each run replaces any exception left from an earlier
        ' one.
        Me.Chyba = e.Error
    End Sub

End Class
