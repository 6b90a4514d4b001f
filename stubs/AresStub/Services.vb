' Stand-in for the four services that ARES.exe calls (ARES StandardService and BasicService,
' rozhraniCRPDPH, VIES checkVatService), used for runs and tests because the real services can't be
' reached. This file: the answer of each service, computed from the request and data.xml and
' written here as XML (not through ARES.exe's proxy classes, so a mismatch between the two shows).
Imports <xmlns:crp="http://adis.mfcr.cz/rozhraniCRPDPH/">
Imports <xmlns:vies="urn:ec.europa.eu:taxud:vies:services:checkVat:types">
Imports <xmlns:req="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request/v_1.0.1">
Imports <xmlns:are="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_answer/v_1.0.1">
Imports <xmlns:dtt="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4">
Imports <xmlns:reqb="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request_orrg/v_1.0.0">
Imports <xmlns:bas="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_answer_basic/v_1.0.3">
Imports <xmlns:D="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3">

Module Services

    ' ---- rozhraniCRPDPH: document/literal wrapped; one statusPlatceDPH per dic, in request order.
    ' A dic that is not 1 to 10 digits (after an optional CZ) gets an error status and no statusPlatceDPH.
    Function PayerStatus(request As XElement) As XElement
        Expect(request, GetXmlNamespace(crp) + "StatusNespolehlivyPlatceRequest")
        If Children(request, "dic").Any(Function(d) Not Regex.IsMatch(d.Value.Trim(), "^(?i:CZ)?[0-9]{1,10}\z")) Then
            Return <crp:StatusNespolehlivyPlatceResponse>
                       <crp:status odpovedGenerovana=<%= XsDate(Date.Today) %> statusCode="2" statusText="Chybné DIČ"/>
                   </crp:StatusNespolehlivyPlatceResponse>
        End If
        Return <crp:StatusNespolehlivyPlatceResponse>
                   <crp:status odpovedGenerovana=<%= XsDate(Date.Today) %> statusCode="0" statusText="OK"/>
                   <%= From d In Children(request, "dic") Select Payer(d.Value.Trim()) %>
               </crp:StatusNespolehlivyPlatceResponse>
    End Function

    Private Function Payer(asked As String) As XElement
        Dim dic = If(asked.StartsWith("CZ", StringComparison.OrdinalIgnoreCase), asked.Substring(2), asked)
        Dim f = Firms.FirstOrDefault(Function(x) String.Equals(A(x, "dic"), "CZ" & dic, StringComparison.OrdinalIgnoreCase))
        If f Is Nothing Then Return <crp:statusPlatceDPH dic=<%= dic %> nespolehlivyPlatce="NENALEZEN"/>
        Dim since = A(f, "nespolehlivy")
        Dim accounts = f.Elements("ucet").ToList()
        Return <crp:statusPlatceDPH dic=<%= dic %> nespolehlivyPlatce=<%= If(since Is Nothing, "NE", "ANO") %>
                   datumZverejneniNespolehlivosti=<%= since %> cisloFu=<%= A(f, "fu") %>>
                   <%= If(accounts.Count = 0, Nothing,
                       <crp:zverejneneUcty><%= From u In accounts Select Account(u) %></crp:zverejneneUcty>) %>
               </crp:statusPlatceDPH>
    End Function

    Private Function Account(u As XElement) As XElement
        Dim item = If(u.@banka Is Nothing,
                      <crp:nestandardniUcet cislo=<%= u.@cislo %>/>,
                      <crp:standardniUcet predcisli=<%= u.@predcisli %> cislo=<%= u.@cislo %> kodBanky=<%= u.@banka %>/>)
        Return <crp:ucet datumZverejneni=<%= u.@od %> datumZverejneniUkonceni=<%= u.@<do> %>><%= item %></crp:ucet>
    End Function

    ' ---- VIES checkVatService: document/literal wrapped; a malformed number is an INVALID_INPUT fault.
    Function CheckVat(request As XElement) As XElement
        Expect(request, GetXmlNamespace(vies) + "checkVat")
        Dim country = ChildValue(request, "countryCode")
        Dim number = ChildValue(request, "vatNumber")
        If country Is Nothing OrElse Not Regex.IsMatch(country, "^[A-Za-z]{2}\z") OrElse
           number Is Nothing OrElse Not Regex.IsMatch(number, "^[A-Za-z0-9]+\z") Then
            Throw New StubFault("soap:Server", "INVALID_INPUT")
        End If
        Dim v = Vats.FirstOrDefault(Function(x) String.Equals(x.@stat, country, StringComparison.OrdinalIgnoreCase) AndAlso
                                                String.Equals(x.@cislo, number, StringComparison.OrdinalIgnoreCase))
        ' The stub writes requestDate as the bare local date, while the VIES service gives it with
        ' a time-zone offset, such as +02:00.
        Return <vies:checkVatResponse>
                   <vies:countryCode><%= country %></vies:countryCode>
                   <vies:vatNumber><%= number %></vies:vatNumber>
                   <vies:requestDate><%= XsDate(Date.Today) %></vies:requestDate>
                   <vies:valid><%= If(v Is Nothing, "false", "true") %></vies:valid>
                   <vies:name><%= If(v Is Nothing, "---", v.@nazev) %></vies:name>
                   <vies:address><%= If(v Is Nothing, "---", v.@adresa) %></vies:address>
               </vies:checkVatResponse>
    End Function

    ' ---- ARES StandardService: document/literal bare; FREE search by name, optionally in one town.
    Function StandardSearch(request As XElement) As XElement
        Expect(request, GetXmlNamespace(req) + "Ares_dotazy")
        Dim queries = Children(request, "Dotaz").ToList()
        Return <are:Ares_odpovedi odpoved_datum_cas=<%= Now.ToString("s", CultureInfo.InvariantCulture) %>
                   odpoved_pocet=<%= queries.Count %> odpoved_typ=<%= request.@dotaz_typ %>>
                   <%= From q In queries Select StandardAnswer(q) %>
               </are:Ares_odpovedi>
    End Function

    Private Function StandardAnswer(q As XElement) As XElement
        Dim kind = ChildValue(q, "Typ_vyhledani")
        If kind <> "FREE" Then Throw New StubFault("soap:Client", "Typ_vyhledani '" & kind & "': only FREE is served")
        ' Max_pocet is left out of the request when it is 10, the schema default.
        Dim max = Integer.Parse(If(ChildValue(q, "Max_pocet"), "10"), CultureInfo.InvariantCulture)
        Dim name = If(ChildValue(Children(q, "Klicove_polozky").FirstOrDefault(), "Obchodni_firma"), "").Trim()
        Dim town = If(ChildValue(q, "Nazev_obce"), "").Trim()
        Dim found = Firms.Where(Function(f) f.@nazev.IndexOf(name, StringComparison.InvariantCultureIgnoreCase) >= 0 AndAlso
                                    (town = "" OrElse String.Equals(A(f, "obec"), town, StringComparison.InvariantCultureIgnoreCase))).ToList()
        Dim count = If(found.Count > max, -1, found.Count)
        Return <are:Odpoved>
                   <%= Opt(GetXmlNamespace(are) + "Pomocne_ID", ChildValue(q, "Pomocne_ID")) %>
                   <are:Pocet_zaznamu><%= count %></are:Pocet_zaznamu>
                   <%= If(count < 0, Nothing, From f In found Select StandardRecord(f)) %>
               </are:Odpoved>
    End Function

    Private Function StandardRecord(f As XElement) As XElement
        Dim ns = GetXmlNamespace(dtt)
        Return <are:Zaznam>
                   <are:ICO><%= f.@ico %></are:ICO>
                   <are:Obchodni_firma><%= f.@nazev %></are:Obchodni_firma>
                   <are:Priznaky_subjektu><%= A(f, "priznaky") %></are:Priznaky_subjektu>
                   <are:Identifikace xmlns:dtt="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4">
                       <are:Adresa_ARES>
                           <%= Opt(ns + "Nazev_obce", A(f, "obec")) %>
                           <%= Opt(ns + "Nazev_casti_obce", A(f, "cast")) %>
                           <%= Opt(ns + "Nazev_ulice", A(f, "ulice")) %>
                           <%= Opt(ns + "Cislo_domovni", A(f, "cd")) %>
                           <%= Opt(ns + "Cislo_orientacni", A(f, "co")) %>
                           <%= Opt(ns + "PSC", A(f, "psc")) %>
                           <%= Opt(ns + "Adresa_textem", A(f, "text")) %>
                       </are:Adresa_ARES>
                   </are:Identifikace>
               </are:Zaznam>
    End Function

    ' ---- ARES BasicService: document/literal bare; the firm with the IČO asked (no VBAS if none).
    Function BasicDetail(request As XElement) As XElement
        Expect(request, GetXmlNamespace(reqb) + "Ares_dotazy")
        Dim queries = Children(request, "Dotaz").ToList()
        Return <bas:Ares_odpovedi odpoved_datum_cas=<%= Now.ToString("s", CultureInfo.InvariantCulture) %>
                   odpoved_pocet=<%= queries.Count %> odpoved_typ=<%= request.@dotaz_typ %>>
                   <%= From q In queries Select BasicAnswer(q) %>
               </bas:Ares_odpovedi>
    End Function

    Private Function BasicAnswer(q As XElement) As XElement
        Dim ico = If(ChildValue(q, "ICO"), "").Trim()
        Dim found = Firms.Where(Function(f) f.@ico = ico).ToList()
        Return <bas:Odpoved>
                   <%= Opt(GetXmlNamespace(D) + "PID", ChildValue(q, "Pomocne_ID")) %>
                   <D:PZA><%= found.Count %></D:PZA>
                   <%= From f In found Select BasicRecord(f) %>
               </bas:Odpoved>
    End Function

    Private Function BasicRecord(f As XElement) As XElement
        Dim ns = GetXmlNamespace(D)
        Dim town = A(f, "obec"), part = A(f, "cast")
        Dim uc = A(f, "ad_uc"), pb = A(f, "ad_pb")
        If uc Is Nothing AndAlso pb Is Nothing AndAlso A(f, "text") Is Nothing Then
            ' No delivery address in the data: made from the address, as "street 12/3a", "PSČ town".
            uc = If(If(A(f, "ulice"), part), town) & " " & A(f, "cd") & If(A(f, "co") Is Nothing, "", "/" & A(f, "co"))
            pb = A(f, "psc") & " " & If(part IsNot Nothing AndAlso part.StartsWith(town), part, town)
        End If
        Return <D:VBAS>
                   <D:ICO><%= f.@ico %></D:ICO>
                   <%= Opt(ns + "DIC", A(f, "dic")) %>
                   <D:OF><%= f.@nazev %></D:OF>
                   <%= If(uc Is Nothing AndAlso pb Is Nothing, Nothing, <D:AD><%= Opt(ns + "UC", uc) %><%= Opt(ns + "PB", pb) %></D:AD>) %>
                   <D:AA>
                       <%= Opt(ns + "N", town) %>
                       <%= Opt(ns + "NCO", part) %>
                       <%= Opt(ns + "NU", A(f, "ulice")) %>
                       <%= Opt(ns + "CD", A(f, "cd")) %>
                       <%= Opt(ns + "CO", A(f, "co")) %>
                       <%= Opt(ns + "PSC", A(f, "psc")) %>
                       <%= Opt(ns + "AT", A(f, "text")) %>
                   </D:AA>
               </D:VBAS>
    End Function

    ' ---- helpers

    ''' <summary>An attribute of a data element, or of the nearest enclosing element that has it.</summary>
    Private Function A(e As XElement, name As String) As String
        Return e.AncestorsAndSelf().Select(Function(x) x.Attribute(name)).FirstOrDefault(Function(x) x IsNot Nothing)?.Value
    End Function

    ''' <summary>An element with text, or Nothing (left out of the answer) when there is no value.</summary>
    Private Function Opt(name As XName, value As String) As XElement
        Return If(value Is Nothing, Nothing, New XElement(name, value))
    End Function

    Private Function Children(e As XElement, localName As String) As IEnumerable(Of XElement)
        Return e.Elements().Where(Function(x) x.Name.LocalName = localName)
    End Function

    Private Function ChildValue(e As XElement, localName As String) As String
        If e Is Nothing Then Return Nothing
        Return Children(e, localName).FirstOrDefault()?.Value
    End Function

    Private Sub Expect(request As XElement, name As XName)
        If request.Name <> name Then Throw New StubFault("soap:Client", "expected " & name.ToString() & ", got " & request.Name.ToString())
    End Sub

    Private Function XsDate(d As Date) As String
        Return d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
    End Function
End Module
