Imports PluginManagerBase
Imports System.Text


Partial Public Class FrmStampa
    Inherits System.Windows.Forms.Form

#Region "Funzioni di stampa"

    '#####FUNZIONI DI STAMPA#####

#Region "Funzioni di stampa lib"
#End Region 'Funzioni di stampa lib

#Region "Funzioni di stampa XBoot"

    '#####################################################
    '#####################################################
    '############Funzioni di stampa XBoot################
    '#####################################################
    '#####################################################

    '# FUNZIONI BASE STAMPA TO DO#
    Private Function XBTD_Copertina_Immagine(ByRef dr As XSalvataggio.CopertineRow, ByVal fileimmagine As String) As String

        ' The function-name variable is set to an empty string first, so reaching End Function
        ' without an explicit Return reports success; only the two error branches return non-empty
        ' text.
        XBTD_Copertina_Immagine = ""
        Try
            ' The constant must match the key of a Variabili row exactly; if the stored row and
            ' this string differ, every call falls into the error branch.
            Const nomevariabile As String = "XBTD_Copertina_Immagine"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            ' FindByvarVariabile returns Nothing when no row has this key, which is the case
            ' handled by the Else branch below.
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                ' The raw template is passed together with the current print font from statoStampa
                ' before any placeholder is filled.
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                ' The report type text comes from the shared print state, not from the cover row,
                ' so it is filled even when dr is Nothing.
                Dim tipo As String = statoStampa.staTipoDescrizione
                Dim impianto As String = ""
                Dim costruttore As String = ""
                ' With no cover row, title and company stay empty strings and their placeholders
                ' are still replaced, so empty paragraphs rather than raw tokens reach the output.
                If Not dr Is Nothing Then
                    impianto = dr.copTitolo
                    costruttore = dr.copAzienda
                End If
                ' String.Replace substitutes every occurrence and leaves the text unchanged when a
                ' token is absent, so a template may use a token several times or omit it without
                ' error.
                conte = conte.Replace("#COPTIPO#", ClassMain.ParagrafoXML(tipo))
                conte = conte.Replace("#COPIMPIANTO#", ClassMain.ParagrafoXML(impianto))
                conte = conte.Replace("#COPCOSTRUTTORE#", ClassMain.ParagrafoXML(costruttore))
                Dim mex As String = ""
                ' mex is read back after ImmagineXML returns; the first argument is empty here,
                ' while the header variant passes the company name, and this cover passes 600 and
                ' 641 where the XBAC cover passes 400 and 800.
                conte = conte.Replace("#COPIMMAGINE#", ClassMain.ImmagineXML("", fileimmagine, 600, 641, "centrato", mex))
                ' A non-empty message from the image helper is only logged; the cover is still
                ' appended and the function still returns an empty string.
                If mex <> "" Then
                    ScriviLog(mex)
                End If
                ' Appending is the last step, so on either error path this call adds nothing to
                ' sb.
                sb.Append(conte)
            Else
                ' Missing template: the caller receives the error message and no text is produced
                ' for this section.
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            ' Any exception, including one raised while reading a row field, ends in the same
            ' message, so a caller cannot tell it apart from a missing template.
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' Emits the fixed opening of the summary table; the template has no placeholders, so it is
    ''' appended exactly as PuliziaImpostazioneXML returns it.
    ''' </summary>
    Private Function XBTD_TabellaRiepilogoTesta() As String

        XBTD_TabellaRiepilogoTesta = ""
        Try
            Const nomevariabile As String = "XBTD_TabellaRiepilogoTesta"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                ' Text is appended after whatever sb already holds, so this head only precedes the
                ' rows if it is called before the first XBTD_TabellaRiepilogoRighe call.
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function


    Private Function XBTD_TabellaRiepilogoRighe(ByRef dr As XSalvataggio.ToDoRow, ByVal numero As Integer) As String

        XBTD_TabellaRiepilogoRighe = ""
        Try
            Const nomevariabile As String = "XBTD_TabellaRiepilogoRighe"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                Dim nu As String = numero.ToString
                Dim dataInserimento As String = ""
                Dim descrizione As String = ""
                Dim tipologiaPriorita As String = ""
                Dim assegnatoA As String = ""
                Dim stato As String = ""
                ' When dr is Nothing every field stays empty, so a blank row carrying only its
                ' number is still produced.
                If Not dr Is Nothing Then
                    dataInserimento = dr.tdlDataInserimento
                    descrizione = dr.tdlDescrizione
                    tipologiaPriorita = dr.tdlTipologia
                    assegnatoA = dr.tdlAssegnatoA
                    stato = dr.tdlStato
                End If
                conte = conte.Replace("#N#", ClassMain.ParagrafoXML(nu))
                conte = conte.Replace("#DI#", ClassMain.ParagrafoXML(dataInserimento))
                ' Only the description uses the justified paragraph helper; the other five cells
                ' go through ParagrafoXML.
                conte = conte.Replace("#DESC#", ClassMain.ParagrafoXMLGiustificato(descrizione))
                conte = conte.Replace("#TPRI#", ClassMain.ParagrafoXML(tipologiaPriorita))
                conte = conte.Replace("#ASS#", ClassMain.ParagrafoXML(assegnatoA))
                conte = conte.Replace("#STATO#", ClassMain.ParagrafoXML(stato))
                ' Each call appends exactly one row, so n successful calls give n rows in the
                ' order the caller passes them.
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' The closing template has no placeholders; it lands after every row only if it is called once
    ''' all rows have been appended.
    ''' </summary>
    Private Function XBTD_TabellaRiepilogoCoda() As String
        XBTD_TabellaRiepilogoCoda = ""
        Try
            Const nomevariabile As String = "XBTD_TabellaRiepilogoCoda"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try
    End Function

    ''' <summary>
    ''' Head template of the detailed task list, with no placeholders; it is appended as soon as it
    ''' is called.
    ''' </summary>
    Private Function XBTD_ElementiToDoTesta() As String

        XBTD_ElementiToDoTesta = ""
        Try
            Const nomevariabile As String = "XBTD_ElementiToDoTesta"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' Fills one detailed entry; unlike the summary row it uses ParagrafoXMLGiustificato for every
    ''' cell and also prints inserter, completion date and notes.
    ''' </summary>
    Private Function XBTD_ElementiToDoRighe(ByRef dr As XSalvataggio.ToDoRow, ByVal numero As Integer) As String

        XBTD_ElementiToDoRighe = ""
        Try
            Const nomevariabile As String = "XBTD_ElementiToDoRighe"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                Dim nu As String = numero.ToString
                Dim dataInserimento As String = ""
                Dim inseritoDa As String = ""
                Dim assegnatoA As String = ""
                Dim tipoPriorita As String = ""
                Dim dataCompletamento As String = ""
                Dim stato As String = ""
                Dim descrizione As String = ""
                Dim note As String = ""
                ' If reading any field throws, the Catch returns the error message and this entry
                ' is not appended, while entries already appended stay in sb.
                If Not dr Is Nothing Then
                    dataInserimento = dr.tdlDataInserimento
                    inseritoDa = dr.tdlInseritoDa
                    assegnatoA = dr.tdlAssegnatoA
                    tipoPriorita = dr.tdlTipologia
                    dataCompletamento = dr.tdlDataCompletamento
                    stato = dr.tdlStato
                    descrizione = dr.tdlDescrizione
                    note = dr.tdlNote
                End If
                ' These tokens all carry a TD prefix and differ from the #N#, #DI# and other
                ' tokens of the summary row, so the two row templates are filled independently.
                conte = conte.Replace("#TDNUMERO#", ClassMain.ParagrafoXMLGiustificato(nu))
                conte = conte.Replace("#TDDATAINS#", ClassMain.ParagrafoXMLGiustificato(dataInserimento))
                conte = conte.Replace("#TDINSDA#", ClassMain.ParagrafoXMLGiustificato(inseritoDa))
                conte = conte.Replace("#TDASSA#", ClassMain.ParagrafoXMLGiustificato(assegnatoA))
                conte = conte.Replace("#TDTIPOPRIO#", ClassMain.ParagrafoXMLGiustificato(tipoPriorita))
                conte = conte.Replace("#TDDATACOMPL#", ClassMain.ParagrafoXMLGiustificato(dataCompletamento))
                conte = conte.Replace("#TDSTATO#", ClassMain.ParagrafoXMLGiustificato(stato))
                conte = conte.Replace("#TDDESCR#", ClassMain.ParagrafoXMLGiustificato(descrizione))
                conte = conte.Replace("#TDNOTE#", ClassMain.ParagrafoXMLGiustificato(note))
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' Tail of the detailed list; like the other tails it is a plain template append with no
    ''' substitution.
    ''' </summary>
    Private Function XBTD_ElementiToDoCoda() As String

        XBTD_ElementiToDoCoda = ""
        Try
            Const nomevariabile As String = "XBTD_ElementiToDoCoda"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' Page header without a picture: the company name from the header row is inserted as a text
    ''' paragraph.
    ''' </summary>
    Private Function XBTD_Intestazione_NoImmagine(ByRef dr As XSalvataggio.IntestazioniRow) As String

        XBTD_Intestazione_NoImmagine = ""
        Try
            Const nomevariabile As String = "XBTD_Intestazione_NoImmagine"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                Dim azienda As String = ""
                ' The labels "Data:" and "Pagina:" are fixed in code and sent through ParagrafoXML
                ' like the data values, while the actual date text comes from the header row's
                ' intData.
                Dim data As String = "Data:"
                Dim puntata As String = ""
                Dim pagina As String = "Pagina:"
                If Not dr Is Nothing Then
                    azienda = dr.intAzienda
                    puntata = dr.intData
                End If
                conte = conte.Replace("#INTAZIENDA#", ClassMain.ParagrafoXML(azienda))
                conte = conte.Replace("#INTDATA#", ClassMain.ParagrafoXML(data))
                ' #INTDATA# and #INTDATA_# are separate tokens: searching for #INTDATA# does not
                ' match inside #INTDATA_#, because the character after DATA is _ rather than #, so
                ' the label and the date each land in their own place.
                conte = conte.Replace("#INTDATA_#", ClassMain.ParagrafoXML(puntata))
                ' No page number is inserted here; #INTPAG# receives only the label text
                ' "Pagina:".
                conte = conte.Replace("#INTPAG#", ClassMain.ParagrafoXML(pagina))
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function


    ''' <summary>
    ''' Header variant with a picture: same labels and date, but #INTAZIENDA# is filled by
    ''' ImmagineXML instead of a text paragraph.
    ''' </summary>
    Private Function XBTD_Intestazione_Immagine(ByRef dr As XSalvataggio.IntestazioniRow, ByVal fileimmagine As String) As String

        XBTD_Intestazione_Immagine = ""
        Try
            Const nomevariabile As String = "XBTD_Intestazione_Immagine"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                Dim azienda As String = ""
                Dim data As String = "Data:"
                Dim puntata As String = ""
                Dim pagina As String = "Pagina:"
                If Not dr Is Nothing Then
                    azienda = dr.intAzienda
                    puntata = dr.intData
                End If
                conte = conte.Replace("#INTDATA#", ClassMain.ParagrafoXML(data))
                conte = conte.Replace("#INTDATA_#", ClassMain.ParagrafoXML(puntata))
                conte = conte.Replace("#INTPAG#", ClassMain.ParagrafoXML(pagina))
                Dim mex As String = ""
                ' The company name is passed as the first argument of ImmagineXML together with
                ' the file, 75, 150 and the alignment "centrato"; mex is read back afterwards.
                conte = conte.Replace("#INTAZIENDA#", ClassMain.ImmagineXML(azienda, fileimmagine, 75, 150, "centrato", mex))
                ' As with the covers, an image message is logged and the header is still appended.
                If mex <> "" Then
                    ScriviLog(mex)
                End If
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    '#####################################################
    '#####################################################
    '############Funzioni di stampa XBoot################
    '#####################################################
    '#####################################################


    '# FUNZIONI BASE STAMPA ANALISI#

    Private Function XBAC_Testa() As String

        ' Start of the XBAC functions; each reads a template keyed by its own name and, like the
        ' task-list functions, returns an empty string on success.
        XBAC_Testa = ""
        Try
            Const nomevariabile As String = "XBAC_Testa"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                ' The opening template is appended without substitution; text appended between
                ' this call and XBAC_Coda ends up between the two in sb.
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    Private Function XBAC_Coda() As String

        ' Closing template of the XBAC report, appended after cleaning and with no substitution.
        XBAC_Coda = ""
        Try
            Const nomevariabile As String = "XBAC_Coda"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' Cover without a picture: fills the same three text tokens as the image variant, using the
    ''' type description from statoStampa.
    ''' </summary>
    Private Function XBAC_Copertina_NoImmagine(ByRef dr As XSalvataggio.CopertineRow) As String

        XBAC_Copertina_NoImmagine = ""
        Try
            Const nomevariabile As String = "XBAC_Copertina_NoImmagine"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                Dim tipo As String = statoStampa.staTipoDescrizione
                Dim impianto As String = ""
                Dim costruttore As String = ""
                If Not dr Is Nothing Then
                    impianto = dr.copTitolo
                    costruttore = dr.copAzienda
                End If
                conte = conte.Replace("#COPTIPO#", ClassMain.ParagrafoXML(tipo))
                conte = conte.Replace("#COPIMPIANTO#", ClassMain.ParagrafoXML(impianto))
                conte = conte.Replace("#COPCOSTRUTTORE#", ClassMain.ParagrafoXML(costruttore))
                ' #COPIMMAGINE# is still replaced, with an empty string, so if this template
                ' contains the token no literal #COPIMMAGINE# reaches the output.
                conte = conte.Replace("#COPIMMAGINE#", "")
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function


    ''' <summary>
    ''' Cover with a picture; it differs from XBTD_Copertina_Immagine only in its template key and
    ''' in passing 400 and 800 to ImmagineXML.
    ''' </summary>
    Private Function XBAC_Copertina_Immagine(ByRef dr As XSalvataggio.CopertineRow, ByVal fileimmagine As String) As String

        XBAC_Copertina_Immagine = ""
        Try
            Const nomevariabile As String = "XBAC_Copertina_Immagine"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                Dim tipo As String = statoStampa.staTipoDescrizione
                Dim impianto As String = ""
                Dim costruttore As String = ""
                If Not dr Is Nothing Then
                    impianto = dr.copTitolo
                    costruttore = dr.copAzienda
                End If
                conte = conte.Replace("#COPTIPO#", ClassMain.ParagrafoXML(tipo))
                conte = conte.Replace("#COPIMPIANTO#", ClassMain.ParagrafoXML(impianto))
                conte = conte.Replace("#COPCOSTRUTTORE#", ClassMain.ParagrafoXML(costruttore))
                Dim mex As String = ""
                conte = conte.Replace("#COPIMMAGINE#", ClassMain.ImmagineXML("", fileimmagine, 400, 800, "centrato", mex))
                ' Image problems are logged, not returned, so this cover still reports success
                ' when mex is non-empty.
                If mex <> "" Then
                    ScriviLog(mex)
                End If
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' The introductory pages Uno to Cinque are five separate fixed templates; each call appends
    ''' one, so their order in the output is the order of the calls.
    ''' </summary>
    Private Function XBAC_PagineIntroduttiveUno() As String

        XBAC_PagineIntroduttiveUno = ""
        Try
            Const nomevariabile As String = "XBAC_PagineIntroduttiveUno"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    Private Function XBAC_PagineIntroduttiveDue() As String

        XBAC_PagineIntroduttiveDue = ""
        Try
            Const nomevariabile As String = "XBAC_PagineIntroduttiveDue"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            ' A missing row for this key fails only this page; pages already appended stay in sb.
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' Third introductory page, appended verbatim after cleaning with the current print font.
    ''' </summary>
    Private Function XBAC_PagineIntroduttiveTre() As String

        XBAC_PagineIntroduttiveTre = ""
        Try
            Const nomevariabile As String = "XBAC_PagineIntroduttiveTre"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' Fourth introductory page, with the same lookup, cleaning and append steps as the others.
    ''' </summary>
    Private Function XBAC_PagineIntroduttiveQuattro() As String

        XBAC_PagineIntroduttiveQuattro = ""
        Try
            Const nomevariabile As String = "XBAC_PagineIntroduttiveQuattro"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function


    ''' <summary>
    ''' Fifth introductory page; the caller must still check the returned string, since a failure
    ''' here leaves a gap in the sequence.
    ''' </summary>
    Private Function XBAC_PagineIntroduttiveCinque() As String

        XBAC_PagineIntroduttiveCinque = ""
        Try
            Const nomevariabile As String = "XBAC_PagineIntroduttiveCinque"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function


    ''' <summary>
    ''' Fills the first summary table from plain strings given by the caller instead of a data row,
    ''' so there is no Nothing check on a row here.
    ''' </summary>
    Private Function XBAC_TabellaRiepilogoUno(ByVal rescomma As String, ByVal copimpianto As String, ByVal intdata As String, ByVal tipopre As String, ByVal tipointermedio As String, ByVal tiposeguito As String) As String

        XBAC_TabellaRiepilogoUno = ""
        Try
            Const nomevariabile As String = "XBAC_TabellaRiepilogoUno"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                Dim comma As String = ""
                Dim puntata As String = ""
                Dim data As String = ""
                Dim t1 As String = ""
                Dim t2 As String = ""
                Dim t3 As String = ""
                ' The arguments are copied into locals one to one: rescomma, copimpianto and
                ' intdata go to #RESCOMMA_#, #COPIMPIANTO_# and #INTDATA_#, and tipopre,
                ' tipointermedio and tiposeguito go to #T1_#, #T2_# and #T3_#.
                comma = rescomma
                puntata = copimpianto
                data = intdata
                t1 = tipopre
                t2 = tipointermedio
                t3 = tiposeguito
                ' These tokens end in _#, so searching for #COPIMPIANTO_# does not match the
                ' cover's #COPIMPIANTO#, and the reverse also holds.
                conte = conte.Replace("#RESCOMMA_#", ClassMain.ParagrafoXML(comma))
                conte = conte.Replace("#COPIMPIANTO_#", ClassMain.ParagrafoXML(puntata))
                conte = conte.Replace("#INTDATA_#", ClassMain.ParagrafoXML(data))
                conte = conte.Replace("#T1_#", ClassMain.ParagrafoXML(t1))
                conte = conte.Replace("#T2_#", ClassMain.ParagrafoXML(t2))
                conte = conte.Replace("#T3_#", ClassMain.ParagrafoXML(t3))
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' Summary tables Due to Quattro have no placeholders and are appended as stored after
    ''' cleaning.
    ''' </summary>
    Private Function XBAC_TabellaRiepilogoDue() As String

        XBAC_TabellaRiepilogoDue = ""
        Try
            Const nomevariabile As String = "XBAC_TabellaRiepilogoDue"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function


    ''' <summary>
    ''' Third summary table; its position in the document depends only on when it is called relative
    ''' to the others.
    ''' </summary>
    Private Function XBAC_TabellaRiepilogoTre() As String

        XBAC_TabellaRiepilogoTre = ""
        Try
            Const nomevariabile As String = "XBAC_TabellaRiepilogoTre"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' Fourth summary table, same fixed-template append as Due and Tre.
    ''' </summary>
    Private Function XBAC_TabellaRiepilogoQuattro() As String

        XBAC_TabellaRiepilogoQuattro = ""
        Try
            Const nomevariabile As String = "XBAC_TabellaRiepilogoQuattro"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function

    ''' <summary>
    ''' Appended verbatim; like every function here it returns the error text instead of throwing,
    ''' so a caller that ignores the return value loses this section with no other sign.
    ''' </summary>
    Private Function XBAC_TabellaAnalisiTesta() As String

        XBAC_TabellaAnalisiTesta = ""
        Try
            Const nomevariabile As String = "XBAC_TabellaAnalisiTesta"
            Dim rVar As XModulo.VariabiliRow
            Dim conte As String = ""
            rVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomevariabile)
            If Not rVar Is Nothing Then
                conte = ClassMain.PuliziaImpostazioneXML(rVar.varValore, statoStampa.staFontStampa)
                sb.Append(conte)
            Else
                Return "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            Return "Si è verificato un errore interno durante il processo di stampa"
        End Try

    End Function
#End Region 'Funzioni di stampa XBoot

#End Region 'Funzioni di stampa


End Class
