' Fills stored print templates with data and appends the results, one fragment per call, to the
' form's shared sb buffer. Each function looks up the template row in
' ClassMain.dlModulo.dsModulo.Variabili whose key is a string equal to its own name. It passes
' varValore through ClassMain.PuliziaImpostazioneXML with the current print font, swaps #...#
' placeholders for values wrapped by the ClassMain paragraph or image helpers, and appends the
' result. Tables are split into head, row and tail functions (Testa, Righe or Riga, Coda), so the
' caller must call them in that order for sb to hold the pieces in sequence. Each function returns
' an empty string on success and one fixed Italian error message when its template is missing or a
' step throws.
Imports System.Text

Partial Public Class FrmStampa
    Inherits System.Windows.Forms.Form

#Region " BLOCCO Macchine "

#Region " Sezione Tabella Analisi "

    ''' <summary>
    ''' Emits one row of the ArCriticita analysis table for record dr, numbered progrEle, filling
    ''' the XBAC_TabellaAnalisiRighe template with the record's In and Out score fields, its text
    ''' fields, its class descriptions and the adequacy boxes. dr is declared ByRef but is only read
    ''' here. With dr Nothing the template is still appended, with every cell empty and both color
    ''' slots set to auto.
    ''' </summary>
    Private Function XBAC_TabellaAnalisiRighe(ByRef dr As XSalvataggio.ArCriticitaRow, ByVal progrEle As Integer) As String

        ' Stays empty unless the template is missing or a step throws. The fragment itself reaches
        ' the caller through sb, not through this return value, and every function below follows
        ' the same contract.
        Dim risultato As String = ""

        Try
            ' The lookup key must match the Variabili row key exactly. Renaming the function does
            ' not change it, and a key with no matching row makes the function return the error
            ' message without appending anything.
            Dim messaggio As String = "XBAC_TabellaAnalisiRighe"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)

            If Not impostazione Is Nothing Then
                ' Every placeholder replacement below works on this cleaned copy of the stored
                ' template, which also receives the current print font from statoStampa.
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)

                ' Every field starts empty, so a Nothing dr still gives each placeholder a defined
                ' value instead of leaving the raw #...# token in the output.
                Dim progrEleStr As String = ""
                Dim seinstr As String = "", frinstr As String = ""
                Dim perstr As String = "", fasistr As String = "", prinstr As String = "", pericolostr As String = ""
                Dim avinstr As String = "", avoutstr As String = ""
                Dim locazstr As String = "", personestr As String = "", clinstr As String = ""
                Dim clcolorinstr As String = "", clcoloroutstr As String = "", clOutstr As String = ""
                Dim clsilstr As String = "", clpllstr As String = "", si As String = "", no As String = ""
                Dim seoutstr As String = "", frioutstr As String = "", proutstr As String = "", misurestr As String = ""

                If Not dr Is Nothing Then
                    ' The row number comes from progrEle, not from dr, but it is only printed when
                    ' dr exists. With dr Nothing, #SN_# stays blank even if progrEle is, say, 4.
                    progrEleStr = progrEle.ToString
                    pericolostr = dr.arcPericolo
                    seinstr = dr.arcGravitaSeIn.ToString
                    frinstr = dr.arcFrequenzaFrIn.ToString
                    prinstr = dr.arcProbabilitaPrIn.ToString
                    avinstr = dr.arcEvitabilitaAvIn.ToString

                    clinstr = dr.arcClasseClIn.ToString
                    seoutstr = dr.arcGravitaSeOut.ToString
                    frioutstr = dr.arcFrequenzaFrOut.ToString
                    proutstr = dr.arcProbabilitaPrOut.ToString
                    avoutstr = dr.arcEvitabilitaAvOut.ToString
                    clOutstr = dr.arcClasseClOut.ToString
                    misurestr = dr.arcMisureSicurezza
                    fasistr = dr.arcFasiDiVita.ToString
                    locazstr = dr.arcLocazionePericolo.ToString
                    personestr = dr.arcPersoneEsposte.ToString
                    clsilstr = dr.arcClasseClDescrizioneSil.ToString
                    clpllstr = dr.arcClasseClDescrizionePl.ToString

                    ' Marks at most one of the two boxes. ToLower makes "SI" and "Si" match "si",
                    ' which puts X in si, and "NO" or "No" likewise put X in no. Any other text,
                    ' an empty string included, leaves both boxes blank.
                    If dr.arcSicurezzaAdeguata.ToLower = "si" Then si = "X"
                    If dr.arcSicurezzaAdeguata.ToLower = "no" Then no = "X"

                    ' The #PER_# cell is filled from arcTempStrA. arcPericolo goes to #DESCPER_#
                    ' instead.
                    perstr = dr.arcTempStrA.ToString
                End If

                ' The If operator evaluates only the chosen branch, so arcClasseClColoreIn is
                ' never read when dr is Nothing. UCase makes the match case-insensitive: "giallo"
                ' gives FFFF00 and "Arancio" gives FF9900. Any other name, an empty one, or a
                ' Nothing dr gives the literal auto.
                Select Case If(dr Is Nothing, "", UCase(dr.arcClasseClColoreIn))
                    Case "GIALLO" : clcolorinstr = "FFFF00"
                    Case "ARANCIO" : clcolorinstr = "FF9900"
                    Case Else : clcolorinstr = "auto"
                End Select

                ' Same mapping for the Out color. Each column has its own Select block, so a new
                ' color name must be added to both to be recognised in both columns.
                Select Case If(dr Is Nothing, "", UCase(dr.arcClasseClColoreOut))
                    Case "GIALLO" : clcoloroutstr = "FFFF00"
                    Case "ARANCIO" : clcoloroutstr = "FF9900"
                    Case Else : clcoloroutstr = "auto"
                End Select

                ' Short number and score cells go through ParagrafoXMLOtto, while the text fields
                ' (fasistr, perstr, locazstr, pericolostr, personestr, misurestr) go through
                ' ParagrafoXMLGiustificatoOtto. Keep that pairing when adding a placeholder. The
                ' Replace calls run in sequence, so text inserted by an earlier call is scanned
                ' again by each later call.
                risultatoparax = risultatoparax.Replace("#SN_#", ClassMain.ParagrafoXMLOtto(progrEleStr))
                risultatoparax = risultatoparax.Replace("#CICLOVITA_#", ClassMain.ParagrafoXMLGiustificatoOtto(fasistr))
                risultatoparax = risultatoparax.Replace("#PER_#", ClassMain.ParagrafoXMLGiustificatoOtto(perstr))
                risultatoparax = risultatoparax.Replace("#LOCPER_#", ClassMain.ParagrafoXMLGiustificatoOtto(locazstr))

                risultatoparax = risultatoparax.Replace("#DESCPER_#", ClassMain.ParagrafoXMLGiustificatoOtto(pericolostr))
                risultatoparax = risultatoparax.Replace("#PERESP_#", ClassMain.ParagrafoXMLGiustificatoOtto(personestr))

                risultatoparax = risultatoparax.Replace("#SEIN_#", ClassMain.ParagrafoXMLOtto(seinstr))
                risultatoparax = risultatoparax.Replace("#FRIN_#", ClassMain.ParagrafoXMLOtto(frinstr))
                risultatoparax = risultatoparax.Replace("#PRIN_#", ClassMain.ParagrafoXMLOtto(prinstr))
                risultatoparax = risultatoparax.Replace("#AVIN_#", ClassMain.ParagrafoXMLOtto(avinstr))
                risultatoparax = risultatoparax.Replace("#CLIN_#", ClassMain.ParagrafoXMLOtto(clinstr))
                risultatoparax = risultatoparax.Replace("#MISSIC_#", ClassMain.ParagrafoXMLGiustificatoOtto(misurestr))
                risultatoparax = risultatoparax.Replace("#SEOUT_#", ClassMain.ParagrafoXMLOtto(seoutstr))
                risultatoparax = risultatoparax.Replace("#FROUT_#", ClassMain.ParagrafoXMLOtto(frioutstr))
                risultatoparax = risultatoparax.Replace("#PROUT_#", ClassMain.ParagrafoXMLOtto(proutstr))
                risultatoparax = risultatoparax.Replace("#AVOUT_#", ClassMain.ParagrafoXMLOtto(avoutstr))
                risultatoparax = risultatoparax.Replace("#CLOUT_#", ClassMain.ParagrafoXMLOtto(clOutstr))
                risultatoparax = risultatoparax.Replace("#SICSI_#", ClassMain.ParagrafoXMLOtto(si))
                risultatoparax = risultatoparax.Replace("#SICNO_#", ClassMain.ParagrafoXMLOtto(no))
                risultatoparax = risultatoparax.Replace("#SIL_#", ClassMain.ParagrafoXMLOtto(clsilstr))
                risultatoparax = risultatoparax.Replace("#PL_#", ClassMain.ParagrafoXMLOtto(clpllstr))
                ' The two color codes are inserted as bare strings, unlike every other value in
                ' this row, which is wrapped by a paragraph helper. The template must therefore
                ' hold these tokens where a raw code is expected.
                risultatoparax = risultatoparax.Replace("#COLCLIN_#", clcolorinstr)
                risultatoparax = risultatoparax.Replace("#COLCLOUT_#", clcoloroutstr)

                ' Appends only after every placeholder has been replaced, so an exception in any
                ' earlier step leaves sb without a partial row.
                sb.Append(risultatoparax)

            Else
                ' A missing template returns the same message as an exception, so the caller
                ' cannot tell the two cases apart from the return value.
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If

        Catch ex As Exception
            ' The exception object is dropped. Only the fixed message reaches the caller, and sb
            ' has not received this row.
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Appends the closing fragment of the analysis table. It fills no placeholders, so it must
    ''' come after the last XBAC_TabellaAnalisiRighe call for the rows to sit before it in sb.
    ''' </summary>
    Private Function XBAC_TabellaAnalisiCoda() As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_TabellaAnalisiCoda"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                ' Whatever the tail template holds after cleaning is appended as is, since no
                ' placeholder is filled here.
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

#End Region

#Region " Sezione Tabella Commenti Analisi "

    ''' <summary>
    ''' Opens the comments table by appending its cleaned template unchanged. Call it once, before
    ''' any XBAC_TabellaCommentiRighe call.
    ''' </summary>
    Private Function XBAC_TabellaCommentiTesta() As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_TabellaCommentiTesta"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Emits one comment row: #SN_# gets progrEle and #COMMENTO_# gets arcCommenti. Unlike the
    ''' analysis row, it uses ParagrafoXML and ParagrafoXMLGiustificato rather than the Otto
    ''' variants. A Nothing dr gives a row with both cells empty, the number included.
    ''' </summary>
    Private Function XBAC_TabellaCommentiRighe(ByRef dr As XSalvataggio.ArCriticitaRow, ByVal progrEle As Integer) As String

        Dim risultato As String = ""

        Try
            Dim messaggio As String = "XBAC_TabellaCommentiRighe"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)

            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)

                Dim progrEleStr As String = "", commentostr As String = ""

                If Not dr Is Nothing Then
                    progrEleStr = progrEle.ToString
                    commentostr = dr.arcCommenti
                End If

                risultatoparax = risultatoparax.Replace("#SN_#", ClassMain.ParagrafoXML(progrEleStr))
                risultatoparax = risultatoparax.Replace("#COMMENTO_#", ClassMain.ParagrafoXMLGiustificato(commentostr))

                sb.Append(risultatoparax)

            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If

        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Closes the comments table and must follow the last comment row. A missing template leaves
    ''' the table without its tail in sb while the caller receives the error message.
    ''' </summary>
    Private Function XBAC_TabellaCommentiCoda() As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_TabellaCommentiCoda"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

#End Region

#Region " Sezione Tabella Rischi Residui "

    ''' <summary>
    ''' Opens the residual risks table. Call it once, before the XBAC_TabellaRischiResiduiRighe
    ''' calls.
    ''' </summary>
    Private Function XBAC_TabellaRischiResiduiTesta() As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_TabellaRischiResiduiTesta"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Same shape as XBAC_TabellaCommentiRighe, but it reads arcRischiResiduiCommento into
    ''' #COMMENTORR_#. The same ArCriticita record can therefore feed both tables and print a
    ''' different text in each.
    ''' </summary>
    Private Function XBAC_TabellaRischiResiduiRighe(ByRef dr As XSalvataggio.ArCriticitaRow, ByVal progrEle As Integer) As String

        Dim risultato As String = ""

        Try
            Dim messaggio As String = "XBAC_TabellaRischiResiduiRighe"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)

            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)

                Dim progrEleStr As String = "", commentostr As String = ""

                If Not dr Is Nothing Then
                    progrEleStr = progrEle.ToString
                    commentostr = dr.arcRischiResiduiCommento
                End If

                risultatoparax = risultatoparax.Replace("#SN_#", ClassMain.ParagrafoXML(progrEleStr))
                risultatoparax = risultatoparax.Replace("#COMMENTORR_#", ClassMain.ParagrafoXMLGiustificato(commentostr))

                sb.Append(risultatoparax)

            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If

        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Closes the residual risks table, after its last row.
    ''' </summary>
    Private Function XBAC_TabellaRischiResiduiCoda() As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_TabellaRischiResiduiCoda"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

#End Region

#End Region

#Region " Intestazione "

    ''' <summary>
    ''' Builds the page header with the company name, from dr.intAzienda, as plain text in
    ''' #INTAZIENDA#. With dr Nothing, the header keeps its fixed labels and document type but has
    ''' empty values.
    ''' </summary>
    Private Function XBAC_Intestazione_NoImmagine(ByRef dr As XSalvataggio.IntestazioniRow) As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_Intestazione_NoImmagine"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)

                Dim azienda As String = ""

                ' The document type comes from the print state, not from dr, so it is filled even
                ' when dr is Nothing.
                Dim tipo As String = statoStampa.staTipoDescrizione
                Dim num As String = "Doc. Numero"
                Dim numnum As String = ""
                Dim data As String = "Data:"
                Dim datadata As String = ""
                Dim rev As String = "Revisione:"
                Dim revnum As String = ""
                ' #INTPAG# receives only this label. No page value is set by this function.
                Dim pag As String = "Pagina:"

                If Not dr Is Nothing Then
                    azienda = dr.intAzienda
                    datadata = dr.intData
                    numnum = dr.intDocumentoNumero
                    revnum = dr.intRevisioneNumero
                End If

                ' Header fields come in label and value pairs. Tokens without an underscore, such
                ' as #INTNUM#, take the fixed Italian labels, and tokens ending in _#, such as
                ' #INTNUM_#, take values from dr. #INTNUM# cannot match inside #INTNUM_# because
                ' the character after INTNUM differs, so the order of these pairs does not matter.
                risultatoparax = risultatoparax.Replace("#INTAZIENDA#", ClassMain.ParagrafoXML(azienda))
                risultatoparax = risultatoparax.Replace("#INTTIPO#", ClassMain.ParagrafoXML(tipo))
                risultatoparax = risultatoparax.Replace("#INTNUM#", ClassMain.ParagrafoXML(num))
                risultatoparax = risultatoparax.Replace("#INTNUM_#", ClassMain.ParagrafoXML(numnum))
                risultatoparax = risultatoparax.Replace("#INTDATA#", ClassMain.ParagrafoXML(data))
                risultatoparax = risultatoparax.Replace("#INTDATA_#", ClassMain.ParagrafoXML(datadata))
                risultatoparax = risultatoparax.Replace("#INTREV#", ClassMain.ParagrafoXML(rev))
                risultatoparax = risultatoparax.Replace("#INTREV_#", ClassMain.ParagrafoXML(revnum))
                risultatoparax = risultatoparax.Replace("#INTPAG#", ClassMain.ParagrafoXML(pag))

                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Same header as XBAC_Intestazione_NoImmagine, except that #INTAZIENDA# is filled by
    ''' ClassMain.ImmagineXML from the company name and the image file fileimmagine instead of by a
    ''' text paragraph. The numeric and "centrato" arguments are passed through unchanged.
    ''' </summary>
    Private Function XBAC_Intestazione_Immagine(ByRef dr As XSalvataggio.IntestazioniRow, ByVal fileimmagine As String) As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_Intestazione_Immagine"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)

                Dim azienda As String = ""

                Dim tipo As String = statoStampa.staTipoDescrizione
                Dim num As String = "Doc. Numero"
                Dim numnum As String = ""
                Dim data As String = "Data:"
                Dim datadata As String = ""
                Dim rev As String = "Revisione:"
                Dim revnum As String = ""
                Dim pag As String = "Pagina:"

                If Not dr Is Nothing Then
                    azienda = dr.intAzienda
                    datadata = dr.intData
                    numnum = dr.intDocumentoNumero
                    revnum = dr.intRevisioneNumero
                End If

                risultatoparax = risultatoparax.Replace("#INTTIPO#", ClassMain.ParagrafoXML(tipo))
                risultatoparax = risultatoparax.Replace("#INTNUM#", ClassMain.ParagrafoXML(num))
                risultatoparax = risultatoparax.Replace("#INTNUM_#", ClassMain.ParagrafoXML(numnum))
                risultatoparax = risultatoparax.Replace("#INTDATA#", ClassMain.ParagrafoXML(data))
                risultatoparax = risultatoparax.Replace("#INTDATA_#", ClassMain.ParagrafoXML(datadata))
                risultatoparax = risultatoparax.Replace("#INTREV#", ClassMain.ParagrafoXML(rev))
                risultatoparax = risultatoparax.Replace("#INTREV_#", ClassMain.ParagrafoXML(revnum))
                risultatoparax = risultatoparax.Replace("#INTPAG#", ClassMain.ParagrafoXML(pag))

                ' Starts empty so that any text found here after ImmagineXML can only come from
                ' that call.
                Dim infoErrore As String = ""
                ' #INTAZIENDA# is replaced after all the text fields, so no later Replace call
                ' scans the image output. A non-empty infoErrore is written through ScriviLog and
                ' the header is still appended, so an image problem does not lead to an error
                ' return.
                risultatoparax = risultatoparax.Replace("#INTAZIENDA#", ClassMain.ImmagineXML(azienda, fileimmagine, 75, 225, "centrato", infoErrore))
                If infoErrore <> "" Then
                    ScriviLog(infoErrore)
                End If

                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

#End Region

#Region " Storia delle versioni "

    ''' <summary>
    ''' Opens the revision history table. Call it once, before the XBAC_RevisioniRighe calls.
    ''' </summary>
    Private Function XBAC_RevisioniTesta() As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_RevisioniTesta"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Emits one revision row from dr. revNumero, revData, revPreparato, revVerificato and
    ''' revApprovato go through ParagrafoXML, and revNote goes through the justified variant. A
    ''' Nothing dr yields a row whose six cells are all empty.
    ''' </summary>
    Private Function XBAC_RevisioniRighe(ByRef dr As XSalvataggio.RevisioniRow, ByVal numero As Integer) As String

        Dim risultato As String = ""

        Try
            Dim messaggio As String = "XBAC_RevisioniRighe"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)

            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)

                Dim revnumstr As String = "", revdrstr As String = ""
                Dim revnotestr As String = "", revpreparatostr As String = "", revverificatostr As String = ""
                Dim revapprovatostr As String = ""

                If Not dr Is Nothing Then
                    revnumstr = dr.revNumero
                    revdrstr = dr.revData
                    revnotestr = dr.revNote
                    revpreparatostr = dr.revPreparato
                    revverificatostr = dr.revVerificato
                    revapprovatostr = dr.revApprovato
                End If

                risultatoparax = risultatoparax.Replace("#N#", ClassMain.ParagrafoXML(revnumstr))
                risultatoparax = risultatoparax.Replace("#DR#", ClassMain.ParagrafoXML(revdrstr))
                risultatoparax = risultatoparax.Replace("#NOTEREV#", ClassMain.ParagrafoXMLGiustificato(revnotestr))
                risultatoparax = risultatoparax.Replace("#PRREV#", ClassMain.ParagrafoXML(revpreparatostr))
                risultatoparax = risultatoparax.Replace("#VREV#", ClassMain.ParagrafoXML(revverificatostr))
                risultatoparax = risultatoparax.Replace("#AREV#", ClassMain.ParagrafoXML(revapprovatostr))

                sb.Append(risultatoparax)

            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If

        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Closes the revision history table, after the last revision row.
    ''' </summary>
    Private Function XBAC_RevisioniCoda() As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_RevisioniCoda"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

#End Region

#Region " Sezione Compilativa "

    ''' <summary>
    ''' Emits a section heading whose number and title fill two separate placeholders, #SEZNUMA# and
    ''' #SEZTITOLOA#. Both strings are inserted exactly as given, with no trimming and no check for
    ''' empty input.
    ''' </summary>
    Private Function XBAC_SezioneCompilativa(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_SezioneCompilativa"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)

                Dim numstr As String = num
                Dim titolostr As String = titolo

                risultatoparax = risultatoparax.Replace("#SEZNUMA#", ClassMain.ParagrafoXML(numstr))
                risultatoparax = risultatoparax.Replace("#SEZTITOLOA#", ClassMain.ParagrafoXML(titolostr))

                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Emits the chapter summary heading. Number and title are joined with one space into a single
    ''' #CAPITOLOCOMP# paragraph: num "4" and titolo "Dati" give "4 Dati". Follow it with
    ''' XBAC_SommarioCapitoloCompilativoRiga calls and close with
    ''' XBAC_SommarioCapitoloCompilativoCoda.
    ''' </summary>
    Private Function XBAC_SommarioCapitoloCompilativoTesta(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_SommarioCapitoloCompilativoTesta"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                ' An empty num still keeps the separating space, so the paragraph text then starts
                ' with a blank, as in " Dati".
                Dim somstr As String = num + " " + titolo
                risultatoparax = risultatoparax.Replace("#CAPITOLOCOMP#", ClassMain.ParagrafoXML(somstr))
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Emits one summary line, joining number and title the same way into #REQCOMPSOM#. Its
    ''' template differs from the heading's, so each is keyed separately in Variabili.
    ''' </summary>
    Private Function XBAC_SommarioCapitoloCompilativoRiga(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_SommarioCapitoloCompilativoRiga"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                Dim somstr As String = num + " " + titolo
                risultatoparax = risultatoparax.Replace("#REQCOMPSOM#", ClassMain.ParagrafoXML(somstr))
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Closes the chapter summary and must follow its last line.
    ''' </summary>
    Private Function XBAC_SommarioCapitoloCompilativoCoda() As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_SommarioCapitoloCompilativoCoda"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Emits a requirement heading from num and titolo joined by one space into #REQCOMP#. num
    ''' "4.1" and titolo "Scopo" give "4.1 Scopo".
    ''' </summary>
    Private Function XBAC_RequisitoCompilativo(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_RequisitoCompilativo"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                Dim reqstr As String = num + " " + titolo
                risultatoparax = risultatoparax.Replace("#REQCOMP#", ClassMain.ParagrafoXML(reqstr))
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Emits a paragraph heading from the same num plus space plus titolo join, written into
    ''' #PARAGRAFO#.
    ''' </summary>
    Private Function XBAC_ParagrafoCompilativo(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_ParagrafoCompilativo"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                Dim parastr As String = num + " " + titolo
                risultatoparax = risultatoparax.Replace("#PARAGRAFO#", ClassMain.ParagrafoXML(parastr))
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Emits one description and value pair. The description goes into #ELECOMP# as a plain
    ''' paragraph and the value into #ELECOMP_# through the justified variant. Empty inputs give
    ''' empty paragraphs, and the fragment is still appended.
    ''' </summary>
    Private Function XBAC_ElementoCompilativo(ByVal elementoDescrizione As String, ByVal elementoValore As String) As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_ElementoCompilativo"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)

                Dim elemanstr As String = elementoDescrizione
                Dim eleanstr As String = elementoValore

                risultatoparax = risultatoparax.Replace("#ELECOMP#", ClassMain.ParagrafoXML(elemanstr))
                risultatoparax = risultatoparax.Replace("#ELECOMP_#", ClassMain.ParagrafoXMLGiustificato(eleanstr))

                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

#End Region

#Region " Sintesi Applicabilità "

    ''' <summary>
    ''' Opens the applicability summary table. Call it once, before the
    ''' XBAC_SintesiApplicabilitaRiga calls.
    ''' </summary>
    Private Function XBAC_SintesiApplicabilitaTesta() As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_SintesiApplicabilitaTesta"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Emits one summary row: num goes into #SAR#, titolo into #SADESCRIZIONE# and the third
    ''' argument into #SARIS#. That argument is named risultato, so the function's own return value
    ''' is held in risultatofunz instead. Returning risultato would hand the row text to the caller
    ''' as if it were an error message.
    ''' </summary>
    Private Function XBAC_SintesiApplicabilitaRiga(ByVal num As String, ByVal titolo As String, ByVal risultato As String) As String
        Dim risultatofunz As String = ""
        Try
            Dim messaggio As String = "XBAC_SintesiApplicabilitaRiga"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)

                Dim numstr As String = num
                Dim titolostr As String = titolo
                Dim razstr As String = risultato

                risultatoparax = risultatoparax.Replace("#SAR#", ClassMain.ParagrafoXML(numstr))
                risultatoparax = risultatoparax.Replace("#SADESCRIZIONE#", ClassMain.ParagrafoXML(titolostr))
                risultatoparax = risultatoparax.Replace("#SARIS#", ClassMain.ParagrafoXML(razstr))

                sb.Append(risultatoparax)
            Else
                ' Uses risultatofunz, not the risultato parameter, so the error contract matches
                ' the other functions.
                risultatofunz = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultatofunz = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultatofunz
    End Function

    ''' <summary>
    ''' Closes the applicability summary table, after the last row.
    ''' </summary>
    Private Function XBAC_SintesiApplicabilitaCoda() As String
        Dim risultato As String = ""
        Try
            Dim messaggio As String = "XBAC_SintesiApplicabilitaCoda"
            Dim risultatoparax As String = ""
            Dim impostazione As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(messaggio)
            If Not impostazione Is Nothing Then
                risultatoparax = ClassMain.PuliziaImpostazioneXML(impostazione.varValore, statoStampa.staFontStampa)
                sb.Append(risultatoparax)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return risultato
    End Function

#End Region

End Class
