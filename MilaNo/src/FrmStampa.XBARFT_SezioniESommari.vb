' Builds the pieces of a printed report. Each call fills one text template and appends the result
' to sb. Every method follows the same path: it finds a template row in
' ClassMain.dlModulo.dsModulo.Variabili under a fixed key equal to its own name, and runs the
' stored value through ClassMain.PuliziaImpostazioneXML with the current
' statoStampa.staFontStampa. It then replaces #TOKEN# placeholders with values wrapped by
' ClassMain.ParagrafoXML or ParagrafoXMLGiustificato, and appends the text. The only state the
' methods share is sb and statoStampa, so fragments appear in sb in exactly the order the caller
' invokes them. A Testa, its Riga or Righe calls and its Coda end up adjacent only if called in
' that sequence. Each method returns an empty string on success and a fixed Italian error message
' when the template row is missing or anything throws, so callers must check the returned string
' rather than catch exceptions.
Option Explicit On 
Option Strict On
Imports System.Text

Partial Public Class FrmStampa
    Inherits System.Windows.Forms.Form


#Region "Dichiarazioni"


#End Region

#Region "Ricostruzione Struttura"


    ''' <summary>
    ''' Appends the XBARFT_Testa template exactly as the font cleanup leaves it, with no
    ''' placeholders filled and no caller data. sb.Append is the last step inside the Try, so a
    ''' failure in the lookup or the cleanup leaves sb untouched.
    ''' </summary>
    Private Function XBARFT_Testa() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_Testa"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            ' FindByvarVariabile searches the Variabili table by its key column and yields Nothing
            ' when no row has that key. The check below turns that case into the error message
            ' instead of appending an empty fragment.
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                ' The cleanup reads staFontStampa at call time, so the font has to be set on
                ' statoStampa before these methods run. Changing it partway through affects only
                ' the fragments built afterwards.
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            ' Any exception becomes the same message as a missing template, so the caller cannot
            ' tell the two cases apart, and ex itself is not recorded anywhere.
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        ' An empty string is the only success signal; any other value is the error text.
        Return risultato

    End Function


    ''' <summary>
    ''' Same scheme as XBARFT_Testa with the key XBARFT_Coda. The fixed text lands after everything
    ''' already appended, so its position in the document depends entirely on when the caller
    ''' invokes it.
    ''' </summary>
    Private Function XBARFT_Coda() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_Coda"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function


    ''' <summary>
    ''' Fills the cover-page template for the case without a picture. The type text comes from
    ''' statoStampa.staTipoDescrizione, the title and company come from the CopertineRow, and the
    ''' image slot is emptied. dr is passed ByRef but never reassigned, so the caller's variable is
    ''' left as it was.
    ''' </summary>
    Private Function XBARFT_Copertina_NoImmagine(ByRef dr As XSalvataggio.CopertineRow) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_Copertina_NoImmagine"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varTipoImpianto As String
                Dim varCorpoImpianto As String
                ' The type text is read from statoStampa rather than from the cover row, so it is
                ' printed even when dr is Nothing.
                Dim varTipo As String = statoStampa.staTipoDescrizione
                varTipoImpianto = ""
                varCorpoImpianto = ""

                ' With no cover row, the title and company tokens are still replaced, by
                ' ParagrafoXML of an empty string, so none of the three #COP...# tokens filled
                ' here survives in the output.
                If Not dr Is Nothing Then
                    varTipoImpianto = dr.copTitolo
                    varCorpoImpianto = dr.copAzienda

                End If

                ' The replacements run one after another on the same string. String.Replace swaps
                ' every occurrence and leaves the text unchanged when a token is absent. If a
                ' value inserted here contained a later token such as #COPIMMAGINE#, that inserted
                ' text would be replaced too.
                daStampare = daStampare.Replace("#COPTIPO#", ClassMain.ParagrafoXML(varTipo))
                daStampare = daStampare.Replace("#COPIMPIANTO#", ClassMain.ParagrafoXML(varTipoImpianto))
                daStampare = daStampare.Replace("#COPCOSTRUTTORE#", ClassMain.ParagrafoXML(varCorpoImpianto))
                ' The image token is replaced with a plain empty string, with no ParagrafoXML
                ' wrapper, so it disappears without adding a paragraph.
                daStampare = daStampare.Replace("#COPIMMAGINE#", "")
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function


    ''' <summary>
    ''' Same steps as XBARFT_Copertina_NoImmagine, but it reads the XBARFT_Copertina_Immagine
    ''' template and fills #COPIMMAGINE# with markup built from fileimmagine. A placeholder change
    ''' in one of the two cover methods needs the same change in the other.
    ''' </summary>
    Private Function XBARFT_Copertina_Immagine(ByRef dr As XSalvataggio.CopertineRow, ByVal fileimmagine As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_Copertina_Immagine"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varTipoImpianto As String
                Dim varCorpoImpianto As String
                Dim varTipo As String = statoStampa.staTipoDescrizione
                varTipoImpianto = ""
                varCorpoImpianto = ""

                If Not dr Is Nothing Then
                    varTipoImpianto = dr.copTitolo
                    varCorpoImpianto = dr.copAzienda

                End If

                daStampare = daStampare.Replace("#COPTIPO#", ClassMain.ParagrafoXML(varTipo))
                daStampare = daStampare.Replace("#COPIMPIANTO#", ClassMain.ParagrafoXML(varTipoImpianto))
                daStampare = daStampare.Replace("#COPCOSTRUTTORE#", ClassMain.ParagrafoXML(varCorpoImpianto))
                ' iniziativa starts empty and is handed to ImmagineXML. If the call leaves it
                ' non-empty, that text goes to ScriviLog. The returned image markup is still
                ' inserted, and the method still returns an empty string, so the caller sees
                ' success.
                Dim iniziativa As String = ""
                ' The size arguments 600 and 641 and the alignment "centrato" are fixed, so every
                ' cover picture is placed with the same values whatever fileimmagine points to.
                daStampare = daStampare.Replace("#COPIMMAGINE#", ClassMain.ImmagineXML("", fileimmagine, 600, 641, "centrato", iniziativa))
                If iniziativa <> "" Then
                    ScriviLog(iniziativa)
                End If

                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Appends the fixed head of the revisions block. Since every method only appends, the rows
    ''' from XBARFT_RevisioniRighe and the closing XBARFT_RevisioniCoda must be called after it, in
    ''' that order.
    ''' </summary>
    Private Function XBARFT_RevisioniTesta() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_RevisioniTesta"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Fills one revision row from a RevisioniRow: number, date, notes and three sign-off names.
    ''' Option Strict is on and each column is assigned directly to a String, so these columns are
    ''' String-typed, and the date prints as whatever text revData holds.
    ''' </summary>
    Private Function XBARFT_RevisioniRighe(ByRef dr As XSalvataggio.RevisioniRow, ByVal numero As Integer) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_RevisioniRighe"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varNumero As String = ""
                Dim varDateRev As String = ""
                Dim varNote As String = ""
                Dim varPreparato As String = ""
                Dim varVerificato As String = ""
                Dim varApprovato As String = ""

                ' A Nothing row still produces a full row, with every cell holding ParagrafoXML of
                ' an empty string. If reading any column throws, the Catch below returns the error
                ' text and nothing is appended for that row.
                If Not dr Is Nothing Then
                    varNumero = dr.revNumero
                    varDateRev = dr.revData
                    varNote = dr.revNote
                    varPreparato = dr.revPreparato
                    varVerificato = dr.revVerificato
                    varApprovato = dr.revApprovato


                End If
                daStampare = daStampare.Replace("#N#", ClassMain.ParagrafoXML(varNumero))
                daStampare = daStampare.Replace("#DR#", ClassMain.ParagrafoXML(varDateRev))
                ' Notes are the only revision cell wrapped with ParagrafoXMLGiustificato; the
                ' other five cells use ParagrafoXML.
                daStampare = daStampare.Replace("#NOTEREV#", ClassMain.ParagrafoXMLGiustificato(varNote))
                daStampare = daStampare.Replace("#PRREV#", ClassMain.ParagrafoXML(varPreparato))
                daStampare = daStampare.Replace("#VREV#", ClassMain.ParagrafoXML(varVerificato))
                daStampare = daStampare.Replace("#AREV#", ClassMain.ParagrafoXML(varApprovato))

                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Closes the revisions block with the fixed XBARFT_RevisioniCoda template. Like the head, it
    ''' fills no tokens.
    ''' </summary>
    Private Function XBARFT_RevisioniCoda() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_RevisioniCoda"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Writes a section heading with the number and the title in separate tokens, #SEZNUMA# and
    ''' #SEZTITOLOA#, unlike the summary methods, which join the two into one string. The A suffix
    ''' distinguishes these tokens from the B tokens filled by XBARFT_SezioneValutativa.
    ''' </summary>
    Private Function XBARFT_SezioneCompilativa(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SezioneCompilativa"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varNumero As String = num
                Dim varTitolo As String = titolo

                daStampare = daStampare.Replace("#SEZNUMA#", ClassMain.ParagrafoXML(varNumero))
                daStampare = daStampare.Replace("#SEZTITOLOA#", ClassMain.ParagrafoXML(varTitolo))
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Mirror of XBARFT_SezioneCompilativa with its own template and the #SEZNUMB# and #SEZTITOLOB#
    ''' tokens. A template containing the A tokens would keep them unreplaced if loaded under this
    ''' key.
    ''' </summary>
    Private Function XBARFT_SezioneValutativa(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SezioneValutativa"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varNumero As String = num
                Dim varTitolo As String = titolo

                daStampare = daStampare.Replace("#SEZNUMB#", ClassMain.ParagrafoXML(varNumero))
                daStampare = daStampare.Replace("#SEZTITOLOB#", ClassMain.ParagrafoXML(varTitolo))
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Opens a compilative chapter entry in the summary by joining num and titolo with one space
    ''' into a single paragraph. For num "2" and titolo "Dati generali", #CAPITOLOCOMP# becomes
    ''' ParagrafoXML("2 Dati generali"). An empty num still keeps the space, giving " Dati
    ''' generali".
    ''' </summary>
    Private Function XBARFT_SommarioCapitoloCompilativoTesta(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SommarioCapitoloCompilativoTesta"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varTitolo As String = num & " " & titolo

                daStampare = daStampare.Replace("#CAPITOLOCOMP#", ClassMain.ParagrafoXML(varTitolo))
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' One line under a compilative chapter in the summary, built with the same join rule but
    ''' placed into #REQCOMPSOM# of its own template. Head and rows therefore take identical
    ''' arguments yet can be laid out differently by editing the two templates.
    ''' </summary>
    Private Function XBARFT_SommarioCapitoloCompilativoRiga(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SommarioCapitoloCompilativoRiga"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varTitolo As String = num & " " & titolo

                daStampare = daStampare.Replace("#REQCOMPSOM#", ClassMain.ParagrafoXML(varTitolo))
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Closes the compilative chapter summary with its stored template; it fills nothing, so its
    ''' output depends only on the template and the current font.
    ''' </summary>
    Private Function XBARFT_SommarioCapitoloCompilativoCoda() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SommarioCapitoloCompilativoCoda"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Head of the evaluative section in the summary. num and titolo are joined with a space into
    ''' #SEZVAL#, so "B" and "Verifiche" become ParagrafoXML("B Verifiche").
    ''' </summary>
    Private Function XBARFT_SommarioSezioneValutativaTesta(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SommarioSezioneValutativaTesta"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varTitolo As String = num & " " & titolo

                daStampare = daStampare.Replace("#SEZVAL#", ClassMain.ParagrafoXML(varTitolo))
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Row of the evaluative section summary, filling #CAPVALSOM# with the joined number and title.
    ''' It appears between XBARFT_SommarioSezioneValutativaTesta and its Coda only if the caller
    ''' invokes it between them.
    ''' </summary>
    Private Function XBARFT_SommarioSezioneValutativaRiga(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SommarioSezioneValutativaRiga"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varTitolo As String = num & " " & titolo

                daStampare = daStampare.Replace("#CAPVALSOM#", ClassMain.ParagrafoXML(varTitolo))
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Fixed closing template for the evaluative section summary; no tokens are replaced.
    ''' </summary>
    Private Function XBARFT_SommarioSezioneValutativaCoda() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SommarioSezioneValutativaCoda"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Head of an evaluative chapter in the summary, filling #CAPVAL# with the same space-joined
    ''' number and title as the section-level methods.
    ''' </summary>
    Private Function XBARFT_SommarioCapitoloValutativoTesta(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SommarioCapitoloValutativoTesta"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varTitolo As String = num & " " & titolo

                daStampare = daStampare.Replace("#CAPVAL#", ClassMain.ParagrafoXML(varTitolo))
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Row under an evaluative chapter in the summary, filling #REQVALSOM#. The compilative
    ''' counterpart uses #REQCOMPSOM#, so a template written for one of the two methods would keep
    ''' its token unreplaced if stored under the other key.
    ''' </summary>
    Private Function XBARFT_SommarioCapitoloValutativoRiga(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SommarioCapitoloValutativoRiga"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varTitolo As String = num & " " & titolo

                daStampare = daStampare.Replace("#REQVALSOM#", ClassMain.ParagrafoXML(varTitolo))
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Closes the evaluative chapter summary with the stored XBARFT_SommarioCapitoloValutativoCoda
    ''' template, unchanged apart from the font cleanup.
    ''' </summary>
    Private Function XBARFT_SommarioCapitoloValutativoCoda() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SommarioCapitoloValutativoCoda"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Heading for a compilative requirement. #REQCOMP# gets num and titolo joined by one space, so
    ''' "4.2" and "Alimentazione" give ParagrafoXML("4.2 Alimentazione").
    ''' </summary>
    Private Function XBARFT_RequisitoCompilativo(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_RequisitoCompilativo"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varTitolo As String = num & " " & titolo

                daStampare = daStampare.Replace("#REQCOMP#", ClassMain.ParagrafoXML(varTitolo))
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Same join rule, filling #PARAGRAFO#. num is concatenated exactly as given, so any trailing
    ''' dot or numbering style has to come from the caller.
    ''' </summary>
    Private Function XBARFT_ParagrafoCompilativo(ByVal num As String, ByVal titolo As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_ParagrafoCompilativo"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varTitolo As String = num & " " & titolo

                daStampare = daStampare.Replace("#PARAGRAFO#", ClassMain.ParagrafoXML(varTitolo))
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Writes one label and value pair: the description goes into #ELECOMP# through ParagrafoXML
    ''' and the value into #ELECOMP_# through the justified variant. The label token is replaced
    ''' first. #ELECOMP_# does not contain #ELECOMP# as a substring, so that first replacement
    ''' leaves the value slot intact.
    ''' </summary>
    Private Function XBARFT_ElementoCompilativo(ByVal elementoDescrizione As String, ByVal elementoValore As String) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_ElementoCompilativo"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varDes As String = elementoDescrizione
                Dim varValore As String = elementoValore

                daStampare = daStampare.Replace("#ELECOMP#", ClassMain.ParagrafoXML(varDes))
                daStampare = daStampare.Replace("#ELECOMP_#", ClassMain.ParagrafoXMLGiustificato(varValore))
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Fixed head of the applicability summary. XBARFT_SintesiApplicabilitaRiga rows and a final
    ''' XBARFT_SintesiApplicabilitaCoda follow it only if called in that order.
    ''' </summary>
    Private Function XBARFT_SintesiApplicabilitaTesta() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SintesiApplicabilitaTesta"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Fills one applicability row with three separate cells, each wrapped by ParagrafoXML: num
    ''' into #SAR#, titolo into #SADESCRIZIONE# and the outcome text into #SARIS#. Because the third
    ''' parameter is called risultato, the status local here is risultat0.
    ''' </summary>
    Private Function XBARFT_SintesiApplicabilitaRiga(ByVal num As String, ByVal titolo As String, ByVal risultato As String) As String
        Dim risultat0 As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SintesiApplicabilitaRiga"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varElemento As String
                Dim varTitolo As String = num
                varElemento = titolo
                ' The parameter risultato is only printed into the row; it plays no part in the
                ' success or error status.
                Dim varRis As String = risultato

                daStampare = daStampare.Replace("#SAR#", ClassMain.ParagrafoXML(varTitolo))
                daStampare = daStampare.Replace("#SADESCRIZIONE#", ClassMain.ParagrafoXML(varElemento))
                daStampare = daStampare.Replace("#SARIS#", ClassMain.ParagrafoXML(varRis))
                sb.Append(daStampare)
            Else
                risultat0 = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultat0 = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        ' Returning the parameter risultato here instead of risultat0 would hand any non-empty
        ' printed outcome back to the caller as if it were an error message.
        Return risultat0

    End Function
    Private Function XBARFT_SintesiApplicabilitaCoda() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_SintesiApplicabilitaCoda"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Appends the fixed XBARFT_QuadroNormativoTesta template with no placeholders. Any content
    ''' after it comes from whatever the caller appends next.
    ''' </summary>
    Private Function XBARFT_QuadroNormativoTesta() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_QuadroNormativoTesta"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Fixed head of the directives list. The rows come from XBARFT_DirettiveRighe and the list is
    ''' closed by XBARFT_DirettiveCoda, with ordering left to the caller.
    ''' </summary>
    Private Function XBARFT_DirettiveTesta() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_DirettiveTesta"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Fills one directive row from a DirettiveRow: the reference goes into #QNRIF# and the title
    ''' into #QNTIT#, both through ParagrafoXMLGiustificato. dr is ByRef but only read.
    ''' </summary>
    Private Function XBARFT_DirettiveRighe(ByRef dr As XSalvataggio.DirettiveRow, ByVal numero As Integer) As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_DirettiveRighe"
            Dim drVar As XModulo.VariabiliRow
            Dim daStampare As String = ""
            drVar = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not drVar Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(drVar.varValore, statoStampa.staFontStampa)
                Dim varRif As String = ""
                Dim varTit As String = ""


                ' With no row, both cells become justified paragraphs of an empty string rather
                ' than being left as raw tokens.
                If Not dr Is Nothing Then
                    varRif = dr.dirRiferimento
                    varTit = dr.dirTitolo

                End If

                daStampare = daStampare.Replace("#QNRIF#", ClassMain.ParagrafoXMLGiustificato(varRif))
                daStampare = daStampare.Replace("#QNTIT#", ClassMain.ParagrafoXMLGiustificato(varTit))

                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Closes the directives list with its stored template; a missing row for this key returns the
    ''' error text and appends nothing.
    ''' </summary>
    Private Function XBARFT_DirettiveCoda() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_DirettiveCoda"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
            Else
                risultato = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            risultato = "Si è verificato un errore interno durante il processo di stampa"
        End Try

        Return risultato

    End Function
    ''' <summary>
    ''' Fixed head of the provisions block, appended the same way as the other Testa methods and
    ''' reporting failure only through its returned string.
    ''' </summary>
    Private Function XBARFT_DisposizioniTesta() As String
        Dim risultato As String = ""
        Try
            Dim nomeVariabile As String = "XBARFT_DisposizioniTesta"
            Dim dr As XModulo.VariabiliRow
            Dim daStampare As String = ""
            dr = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile(nomeVariabile)
            If Not dr Is Nothing Then
                daStampare = ClassMain.PuliziaImpostazioneXML(dr.varValore, statoStampa.staFontStampa)
                sb.Append(daStampare)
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
