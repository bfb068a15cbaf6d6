' Builds pieces of a printed report by taking named XML templates from the Variabili table of
' dlModulo.dsModulo, replacing #TOKEN# placeholders with values, and appending the result to the
' shared builder sb. The values come from saved rows, parameters, fixed labels or statoStampa.
' Every method follows the same steps: look up the template by a key equal to its own name, pass
' its varValore and statoStampa.staFontStampa through PuliziaImpostazioneXML, run String.Replace
' once per token, then append. Head, row and tail fragments (Testa, Righe/Riga, Coda) are separate
' templates, so the order in which the caller invokes these methods is the order they appear in
' sb, and nothing here checks that a tail follows its head. Each method returns an empty string on
' success and one fixed Italian message when the template key is missing or an exception is
' raised; in both failure cases nothing is appended.
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Partial Public Class FrmStampa
    Inherits System.Windows.Forms.Form

#Region "Attributi e proprietà"

#End Region

#Region "Costruttori"

#End Region

#Region "Metodi Propietà Pubblici"

#End Region

#Region "Metodi Privati Ricorsivi e di Servizio"

#End Region

#Region "Metodi Privati del Layout FT"
#Region "DISPOSIZIONI"
    ''' <summary>
    ''' Ricerca nel DB il modello della disposizione e ne accoda la descrizione XML
    ''' </summary>
    ''' <param name="dr"></param>
    ''' <param name="numero">Sequenza di stampa</param>
    ''' <returns>Messaggio di errore, vuoto se la stampa è riuscita</returns>
    Private Function XBARFT_DisposizioniRighe(ByRef dr As XSalvataggio.DisposizioniRow, ByVal numero As Integer) As String
        ' An empty result means success; both failure paths below overwrite it with the same
        ' message.
        Dim esito As String = ""
        Try
            ' The template key is this literal, which matches the method name; changing the
            ' literal changes which stored template is loaded.
            Dim nomevar As String = "XBARFT_DisposizioniRighe"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String
            Dim xmlParagrafo As String

            xmlImpostazione = ""

            ' FindByvarVariabile is the typed-DataSet primary-key lookup and returns Nothing when
            ' no row has that key, which is why the missing-template case is handled by the Else
            ' branch and not by the Catch.
            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                ' PuliziaImpostazioneXML receives the raw template text together with the current
                ' print font, and every Replace below works on its output, so a token must still
                ' be present after that step to be filled.
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                ' Defaults stay empty when no row is passed.
                Dim nrif As String = ""
                Dim ntit As String = ""

                ' With dr Nothing the reference and title tokens are still replaced, with
                ' ParagrafoXMLGiustificato applied to empty strings, so a literal #QNRIF# or
                ' #QNTIT# never survives in the output.
                If dr IsNot Nothing Then
                    nrif = dr.disRiferimento
                    ntit = dr.disTitolo
                End If

                ' String.Replace swaps every occurrence and does nothing when the token is absent;
                ' a template containing #QNRIF# twice gets the reference in both places, while one
                ' without #QNTIT# simply leaves out the title.
                xmlParagrafo = xmlImpostazione.Replace("#QNRIF#", ParagrafoXMLGiustificato(nrif))
                xmlParagrafo = xmlParagrafo.Replace("#QNTIT#", ParagrafoXMLGiustificato(ntit))
                ' Appending is the last step of the Try, so any exception raised earlier leaves sb
                ' unchanged and only the error text is returned.
                sb.Append(xmlParagrafo)
            Else
                ' A missing template and an exception produce the same message, so the caller
                ' cannot tell them apart from the return value.
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            ' The exception detail is discarded; only the generic message is returned.
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function
    ''' <summary>
    ''' Appends the tail fragment of the dispositions list, loaded and passed through
    ''' PuliziaImpostazioneXML with no token replacement.
    ''' </summary>
    Private Function XBARFT_DisposizioniCoda() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_DisposizioniCoda"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                ' No tokens are replaced here, so any placeholder left in this template is
                ' appended as literal text.
                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function
#End Region

#Region "NORME"
    ''' <summary>
    ''' Appends the heading fragment of the standards list, taking no data, so any variable text it
    ''' needs must already be in the stored template.
    ''' </summary>
    Private Function XBARFT_NormeTesta() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_NormeTesta"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function
    ''' <summary>
    ''' Fills one standards row: reference, title and type from a NormeRow, each wrapped by
    ''' ParagrafoXMLGiustificato, then appended to sb.
    ''' </summary>
    Private Function XBARFT_NormeRighe(ByRef dr As XSalvataggio.NormeRow, ByVal numero As Integer) As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_NormeRighe"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String
            Dim xmlParagrafo As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                ' All three values default to empty, so a Nothing row still yields a row with
                ' blank cells rather than an error.
                Dim nrif As String = ""
                Dim ntit As String = ""
                Dim ntip As String = ""

                If dr IsNot Nothing Then
                    nrif = dr.norRiferimento
                    ntit = dr.norTitolo
                    ' If reading any of these row properties throws, the Catch returns the error
                    ' message and no row is appended.
                    ntip = dr.norTipo
                End If

                xmlParagrafo = xmlImpostazione.Replace("#QNRIF#", ParagrafoXMLGiustificato(nrif))
                xmlParagrafo = xmlParagrafo.Replace("#QNTIT#", ParagrafoXMLGiustificato(ntit))
                ' Each later Replace also scans text inserted by earlier ones; for example a
                ' norTitolo whose paragraph text contains #QNTIP# would also receive the type, so
                ' the order of these three calls can matter.
                xmlParagrafo = xmlParagrafo.Replace("#QNTIP#", ParagrafoXMLGiustificato(ntip))
                sb.Append(xmlParagrafo)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function
    ''' <summary>
    ''' Appends the closing fragment of the standards list with no substitutions.
    ''' </summary>
    Private Function XBARFT_NormeCoda() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_NormeCoda"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function
#End Region

#Region "Quadro Normativo"
    ''' <summary>
    ''' Appends the closing fragment of the regulatory-framework section with no substitutions.
    ''' </summary>
    Private Function XBARFT_QuadroNormativoCoda() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_QuadroNormativoCoda"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function
#End Region

#Region "REQUISITI - VALUTATIVO"
    ''' <summary>
    ''' Builds the heading of an evaluative requirement from two index entries, each shown as
    ''' number, a space and title, wrapped with plain ParagrafoXML rather than the justified
    ''' variant.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoTesta(ByVal req As StrIndiceElementi, ByVal cap As StrIndiceElementi) As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoTesta"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                Dim reqstampa As String = ""
                ' Each label is number, space, title; stampaNumero "3.2" and stampaTitolo
                ' "Accessi" give "3.2 Accessi", and two empty fields give a single space. Going by
                ' the code, the text built from cap fills #CAPVAL# and the text from req fills
                ' #REQVAL#, whatever the local variable names say.
                reqstampa = cap.stampaNumero & " " & cap.stampaTitolo
                Dim capstampa As String = ""
                capstampa = req.stampaNumero & " " & req.stampaTitolo

                Dim xmlParagrafo As String

                xmlParagrafo = xmlImpostazione.Replace("#CAPVAL#", ParagrafoXML(reqstampa))
                ' #REQVAL# is filled after #CAPVAL#, so requirement text is never rescanned for
                ' the chapter token.
                xmlParagrafo = xmlParagrafo.Replace("#REQVAL#", ParagrafoXML(capstampa))
                sb.Append(xmlParagrafo)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Fills one clause row of an evaluative requirement with its number, text and result, each
    ''' through ParagrafoXML, and appends it.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoCommiRiga(ByVal comnum As String, ByVal comtesto As String, ByVal comris As String) As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoCommiRiga"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String
            Dim xmlParagrafo As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                Dim cnum As String = ""
                Dim ctes As String = ""
                Dim cris As String = ""

                ' The parameters are copied to locals unchanged; the strings that reach the
                ' template are exactly those the caller passed.
                cnum = comnum
                ctes = comtesto
                cris = comris

                xmlParagrafo = xmlImpostazione.Replace("#COMNUM#", ParagrafoXML(cnum))
                xmlParagrafo = xmlParagrafo.Replace("#COMTESTO#", ParagrafoXML(ctes))
                xmlParagrafo = xmlParagrafo.Replace("#COMRIS#", ParagrafoXML(cris))
                sb.Append(xmlParagrafo)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Uses the same tokens and steps as XBARFT_RequisitoValutativoCommiRiga and differs only in
    ''' the template key, so the two row kinds look different purely through their stored templates.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoCommiRigaNoValutazione(ByVal comnum As String, ByVal comtesto As String, ByVal comris As String) As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoCommiRigaNoValutazione"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String
            Dim xmlParagrafo As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                Dim cnum As String = ""
                Dim ctes As String = ""
                Dim cris As String = ""

                cnum = comnum
                ctes = comtesto
                cris = comris

                xmlParagrafo = xmlImpostazione.Replace("#COMNUM#", ParagrafoXML(cnum))
                xmlParagrafo = xmlParagrafo.Replace("#COMTESTO#", ParagrafoXML(ctes))
                xmlParagrafo = xmlParagrafo.Replace("#COMRIS#", ParagrafoXML(cris))
                sb.Append(xmlParagrafo)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Appends the closing fragment of an evaluative requirement block unchanged.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoCoda() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoCoda"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Appends the evaluation-table heading, filling the section title and three column titles
    ''' chosen by statoStampa.staTipo.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoValutazioneTesta() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoValutazioneTesta"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                Dim titvalutazione As String = ""
                Dim titcolonnauno As String = ""
                Dim titcolonnadue As String = ""
                Dim titcolonnatre As String = ""
                ' Only "AR" and "FT" are recognised, compared exactly; any other value leaves all
                ' four titles empty, so the heading is still appended with ParagrafoXML of empty
                ' text in each slot.
                Select Case statoStampa.staTipo
                    Case "AR"
                        titvalutazione = "Valutazione Requisito"
                        titcolonnauno = "Natura delle non conformità"
                        titcolonnadue = "Elementi validi per la conformità"
                        titcolonnatre = "Motivi di non applicabilità"

                    ' FT shares the section title with AR but uses different column headings, so
                    ' one template serves both report types.
                    Case "FT"
                        titvalutazione = "Valutazione Requisito"
                        titcolonnauno = "Zone ed elementi validi per la conformità"
                        titcolonnadue = "Misure di sicurezza adottate"
                        titcolonnatre = "Commento"
                End Select

                ' Replacements are written back into xmlImpostazione; this is harmless because the
                ' template string is read again from the table on every call.
                xmlImpostazione = xmlImpostazione.Replace("#TITVALUTAZIONE#", ParagrafoXML(titvalutazione))
                xmlImpostazione = xmlImpostazione.Replace("#TITCOLONNAUNO#", ParagrafoXML(titcolonnauno))
                xmlImpostazione = xmlImpostazione.Replace("#TITCOLONNADUE#", ParagrafoXML(titcolonnadue))
                xmlImpostazione = xmlImpostazione.Replace("#TITCOLONNATRE#", ParagrafoXML(titcolonnatre))

                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Fills one evaluation row: the clause number as a plain paragraph and the three column texts
    ''' as justified paragraphs, in the same one-two-three order as the heading's column titles.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoValutazioneRiga(ByVal comnum As String, ByVal testocolonnauno As String, ByVal testocolonnadue As String, ByVal testocolonnatre As String) As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoValutazioneRiga"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String
            Dim xmlParagrafo As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                Dim comn As String = ""
                Dim tcu As String = ""
                Dim tcd As String = ""
                Dim tct As String = ""
                comn = comnum
                tcu = testocolonnauno
                tcd = testocolonnadue
                tct = testocolonnatre
                ' #COMN# is a different token from the #COMNUM# used by clause rows and does not
                ' match inside it, so a template must use the spelling expected by its own row
                ' method.
                xmlParagrafo = xmlImpostazione.Replace("#COMN#", ParagrafoXML(comn))
                ' Column texts use ParagrafoXMLGiustificato while the clause number uses
                ' ParagrafoXML.
                xmlParagrafo = xmlParagrafo.Replace("#TESTOCOLONNAUNO#", ParagrafoXMLGiustificato(tcu))
                xmlParagrafo = xmlParagrafo.Replace("#TESTOCOLONNADUE#", ParagrafoXMLGiustificato(tcd))
                xmlParagrafo = xmlParagrafo.Replace("#TESTOCOLONNATRE#", ParagrafoXMLGiustificato(tct))
                sb.Append(xmlParagrafo)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function


    ''' <summary>
    ''' Appends the closing fragment of the evaluation table unchanged.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoValutazioneCoda() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoValutazioneCoda"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Appends the attachments-list heading, putting the fixed title "Elenco Allegati" into
    ''' #TITALLEGATI#.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoAllegatiTesta() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoAllegatiTesta"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                Dim titallegati As String = ""
                titallegati = "Elenco Allegati"

                xmlImpostazione = xmlImpostazione.Replace("#TITALLEGATI#", ParagrafoXML(titallegati))
                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function
    ''' <summary>
    ''' Fills one attachment row with the clause number and the attachment's allnum,
    ''' alldenominazione, allident and allcollo values, each through plain ParagrafoXML, then
    ''' appends it.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoAllegatiRiga(ByVal comnum As String, ByVal allnum As String, ByVal alldenominazione As String, ByVal allident As String, ByVal allcollo As String) As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoAllegatiRiga"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String
            Dim xmlParagrafo As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                Dim comn As String = ""
                Dim tnum As String = ""
                Dim tname As String = ""
                Dim tid As String = ""
                Dim tcol As String = ""
                comn = comnum
                tnum = allnum
                tname = alldenominazione
                tid = allident
                tcol = allcollo
                ' Five independent tokens; a template that omits any of them drops that value
                ' silently, because Replace does nothing when the token is absent.
                xmlParagrafo = xmlImpostazione.Replace("#COMN#", ParagrafoXML(comn))
                xmlParagrafo = xmlParagrafo.Replace("#ALLNUM#", ParagrafoXML(tnum))
                xmlParagrafo = xmlParagrafo.Replace("#ALLDENOMINAZIONE#", ParagrafoXML(tname))
                xmlParagrafo = xmlParagrafo.Replace("#ALLIDENT#", ParagrafoXML(tid))
                xmlParagrafo = xmlParagrafo.Replace("#ALLCOLLO#", ParagrafoXML(tcol))
                sb.Append(xmlParagrafo)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function
    ''' <summary>
    ''' Appends the closing fragment of the attachments list unchanged.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoAllegatiCoda() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoAllegatiCoda"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Appends the image-list heading with the fixed title "Elenco Immagini" in #TITIMMAGINI#.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoImmaginiTesta() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoImmaginiTesta"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                Dim titimmagini As String = ""
                titimmagini = "Elenco Immagini"

                xmlImpostazione = xmlImpostazione.Replace("#TITIMMAGINI#", ParagrafoXML(titimmagini))
                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function
    ''' <summary>
    ''' Fills one image row: clause number, a justified caption and the picture markup that
    ''' ImmagineXML builds from fileimmagine.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoImmaginiRiga(ByVal comnum As String, ByVal immdidascalia As String, ByVal fileimmagine As String) As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoImmaginiRiga"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String
            Dim xmlParagrafo As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                Dim comn As String = ""
                Dim tdid As String = ""
                comn = comnum
                tdid = immdidascalia
                xmlParagrafo = xmlImpostazione.Replace("#COMN#", ParagrafoXML(comn))
                ' The caption is justified while the clause number is a plain paragraph, matching
                ' the split used by evaluation rows.
                xmlParagrafo = xmlParagrafo.Replace("#IMMDIDASCALIA#", ParagrafoXMLGiustificato(tdid))

                Dim errimm As String = ""
                ' ImmagineXML is called with an empty first argument, the fixed values 404 and 315
                ' and "centrato"; it reports problems through errimm, and whatever string it
                ' returns still replaces #IMMIMMAGINE#.
                xmlParagrafo = xmlParagrafo.Replace("#IMMIMMAGINE#", ImmagineXML("", fileimmagine, 404, 315, "centrato", errimm))
                ' An image problem is only logged through ScriviLog; the row is still appended and
                ' an empty result is returned, so an image error alone does not make this method
                ' report failure.
                If errimm <> "" Then
                    ScriviLog(errimm)
                End If
                sb.Append(xmlParagrafo)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Appends the closing fragment of the image list unchanged.
    ''' </summary>
    Private Function XBARFT_RequisitoValutativoImmaginiCoda() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_RequisitoValutativoImmaginiCoda"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function
#End Region

#Region "Schema Intestazioni"
    ''' <summary>
    ''' Fills the page header without a logo: company name from the row, the report type description
    ''' from statoStampa, label/value pairs for document number, date and revision, and a page
    ''' label.
    ''' </summary>
    Private Function XBARFT_Intestazione_NoImmagine(ByRef dr As XSalvataggio.IntestazioniRow) As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_Intestazione_NoImmagine"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                Dim azienda As String = ""
                Dim tipo As String
                Dim data As String
                Dim datavalore As String
                Dim documentonumero As String
                Dim documentonumerovalore As String
                Dim revisione As String
                Dim revisionevalore As String
                Dim pagina As String

                ' Labels are fixed Italian strings and values default to empty, so a Nothing row
                ' still produces a complete header with blank values.
                tipo = statoStampa.staTipoDescrizione
                documentonumero = "Doc. Numero"
                documentonumerovalore = ""
                data = "Data:"
                datavalore = ""
                revisione = "Revisione:"
                revisionevalore = ""
                pagina = "Pagina:"

                ' Values are copied from the row only when one is given; the report type never
                ' comes from the row.
                If dr IsNot Nothing Then
                    azienda = dr.intAzienda
                    datavalore = dr.intData
                    documentonumerovalore = dr.intDocumentoNumero
                    revisionevalore = dr.intRevisioneNumero
                End If

                ' Each label token has a twin ending in an underscore for its value; replacing
                ' #INTNUM# does not touch #INTNUM_#, because the character after INTNUM differs,
                ' so the order within each pair does not matter.
                xmlImpostazione = xmlImpostazione.Replace("#INTAZIENDA#", ParagrafoXML(azienda))
                xmlImpostazione = xmlImpostazione.Replace("#INTTIPO#", ParagrafoXML(tipo))
                xmlImpostazione = xmlImpostazione.Replace("#INTNUM#", ParagrafoXML(documentonumero))
                xmlImpostazione = xmlImpostazione.Replace("#INTNUM_#", ParagrafoXML(documentonumerovalore))
                xmlImpostazione = xmlImpostazione.Replace("#INTDATA#", ParagrafoXML(data))
                xmlImpostazione = xmlImpostazione.Replace("#INTDATA_#", ParagrafoXML(datavalore))
                xmlImpostazione = xmlImpostazione.Replace("#INTREV#", ParagrafoXML(revisione))
                xmlImpostazione = xmlImpostazione.Replace("#INTREV_#", ParagrafoXML(revisionevalore))
                ' #INTPAG# receives only the label; no page number value is filled in here.
                xmlImpostazione = xmlImpostazione.Replace("#INTPAG#", ParagrafoXML(pagina))

                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Same header as XBARFT_Intestazione_NoImmagine, except that the #INTAZIENDA# slot receives
    ''' ImmagineXML output built from the company name and fileimmagine instead of a text paragraph.
    ''' </summary>
    Private Function XBARFT_Intestazione_Immagine(ByRef dr As XSalvataggio.IntestazioniRow, ByVal fileimmagine As String) As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBARFT_Intestazione_Immagine"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)

                Dim azienda As String = ""
                Dim tipo As String
                Dim data As String
                Dim datavalore As String
                Dim documentonumero As String
                Dim documentonumerovalore As String
                Dim revisione As String
                Dim revisionevalore As String
                Dim pagina As String

                tipo = statoStampa.staTipoDescrizione
                documentonumero = "Doc. Numero"
                documentonumerovalore = ""
                data = "Data:"
                datavalore = ""
                revisione = "Revisione:"
                revisionevalore = ""
                pagina = "Pagina:"

                ' When dr is Nothing, azienda stays empty and is passed to ImmagineXML as such.
                If dr IsNot Nothing Then
                    azienda = dr.intAzienda
                    datavalore = dr.intData
                    documentonumerovalore = dr.intDocumentoNumero
                    revisionevalore = dr.intRevisioneNumero
                End If

                xmlImpostazione = xmlImpostazione.Replace("#INTTIPO#", ParagrafoXML(tipo))
                xmlImpostazione = xmlImpostazione.Replace("#INTNUM#", ParagrafoXML(documentonumero))
                xmlImpostazione = xmlImpostazione.Replace("#INTNUM_#", ParagrafoXML(documentonumerovalore))
                xmlImpostazione = xmlImpostazione.Replace("#INTDATA#", ParagrafoXML(data))
                xmlImpostazione = xmlImpostazione.Replace("#INTDATA_#", ParagrafoXML(datavalore))
                xmlImpostazione = xmlImpostazione.Replace("#INTREV#", ParagrafoXML(revisione))
                xmlImpostazione = xmlImpostazione.Replace("#INTREV_#", ParagrafoXML(revisionevalore))
                xmlImpostazione = xmlImpostazione.Replace("#INTPAG#", ParagrafoXML(pagina))
                Dim errimm As String = ""
                ' #INTAZIENDA# is filled last, with fixed values 75, 150 and "centrato" passed to
                ' ImmagineXML; any image error text comes back in errimm.
                xmlImpostazione = xmlImpostazione.Replace("#INTAZIENDA#", ImmagineXML(azienda, fileimmagine, 75, 150, "centrato", errimm))
                ' Image errors are logged and the header is still appended with whatever
                ' ImmagineXML returned, and the method still returns an empty result.
                If errimm <> "" Then
                    ScriviLog(errimm)
                End If
                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function
#End Region

#Region "Schema Copertine"
    ''' <summary>
    ''' Appends the opening fragment of the cover layout unchanged; its key is "XBTD_Testa",
    ''' matching the method name like every other key here.
    ''' </summary>
    Private Function XBTD_Testa() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBTD_Testa"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)
                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Appends the closing fragment of the cover layout unchanged.
    ''' </summary>
    Private Function XBTD_Coda() As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBTD_Coda"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)
                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function

    ''' <summary>
    ''' Fills the cover page without an image: the report type description goes into #COPTIPO#,
    ''' copTitolo into #COPIMPIANTO# and copAzienda into #COPCOSTRUTTORE#.
    ''' </summary>
    Private Function XBTD_Copertina_NoImmagine(ByRef dr As XSalvataggio.CopertineRow) As String
        Dim esito As String = ""
        Try
            Dim nomevar As String = "XBTD_Copertina_NoImmagine"

            Dim xmlTemplateImpostazione As XModulo.VariabiliRow
            Dim xmlImpostazione As String

            xmlImpostazione = ""

            xmlTemplateImpostazione = dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevar)
            If xmlTemplateImpostazione IsNot Nothing Then
                xmlImpostazione = PuliziaImpostazioneXML(xmlTemplateImpostazione.varValore, statoStampa.staFontStampa)


                ' The title uses the same staTipoDescrizione as the page headers, so cover and
                ' header always show the same report type.
                Dim titolo As String = statoStampa.staTipoDescrizione
                Dim impianto As String = ""
                Dim costruttore As String = ""
                ' A Nothing row leaves the plant and company slots empty rather than raising an
                ' error.
                If dr IsNot Nothing Then
                    impianto = dr.copTitolo
                    costruttore = dr.copAzienda
                End If
                xmlImpostazione = xmlImpostazione.Replace("#COPTIPO#", ParagrafoXML(titolo))
                xmlImpostazione = xmlImpostazione.Replace("#COPIMPIANTO#", ParagrafoXML(impianto))
                xmlImpostazione = xmlImpostazione.Replace("#COPCOSTRUTTORE#", ParagrafoXML(costruttore))

                ' #COPIMMAGINE# is replaced with a bare empty string, not through ParagrafoXML, so
                ' this slot leaves no markup at all, while the text tokens above are wrapped even
                ' when empty.
                xmlImpostazione = xmlImpostazione.Replace("#COPIMMAGINE#", "")
                sb.Append(xmlImpostazione)
            Else
                esito = "Si è verificato un errore interno durante il processo di stampa"
            End If


        Catch ex As Exception
            esito = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return esito
    End Function


#End Region

#End Region


End Class
