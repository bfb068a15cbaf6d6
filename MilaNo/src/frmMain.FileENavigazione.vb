' Manages the main window's file lifecycle and moves the selection between evaluation-module
' elements. Startup, new file, open file and recent document all use the same sequence. The UI is
' reset to its no-file state and a path is placed in AppStato.fileavvioparametronuovo. The error
' state is then cleared, a centred progress window is shown and ControllerApertura runs. The tree
' is filled only when AppErrore.numero is zero and filedaaprire is non-empty. Navigation turns
' ElementoSelezionato into a comma-separated key, finds its position through IndiceElementiHT and
' walks the ordered IndiceElementi list. Dialog procedures load their data first and then show the
' dialog modally.
Imports System.IO
Imports Infragistics.Win.UltraWinTree
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

#End Region

#Region "Procedure Eventi Controlli Form principale"
    '-----------------------------------------------------------------------
    'Procedure gestione eventi
    '-----------------------------------------------------------------------
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-----------------------------------------------------------------------
        'Apertura del Form principale
        '1. inizializza dataset
        '-----------------------------------------------------------------------
        dsModulo = dlModulo.dsModulo

        ' Only the value 1 of disAeroGlass turns the glass effect off; any other value leaves the
        ' window as the designer set it.
        If AppPreferenze.disAeroGlass = 1 Then
            ControlAero(False)
        End If

        ' An error recorded before the form loaded cancels every pending startup request: the
        ' start file and all file-manager parameters are blanked, so the opening block below is
        ' skipped and mode 1 cannot run.
        If AppErrore.numero <> 0 Then
            AppStato.fileavvioparametronuovo = ""
            parFileManager.pfmAzione = 0
            parFileManager.pfmPercorsoCompleto = ""
            parFileManager.pfmTipologia = ""
            parFileManager.pfmDescrizione = ""
            MessageBox.Show(AppErrore.descrizione, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If
        'controllo se sono stati trovati moduli di valutazione corretti
        If Moduli.Count = 0 Then
            ' When no valid evaluation module was loaded, the pending start file and file-manager
            ' request are dropped in the same way before the message is shown.
            AppStato.fileavvioparametronuovo = ""
            parFileManager.pfmAzione = 0
            parFileManager.pfmPercorsoCompleto = ""
            parFileManager.pfmTipologia = ""
            parFileManager.pfmDescrizione = ""
            MessageBox.Show("Non sono stati trovati moduli di valutazione validi, verificare l'impostazione dei percorsi nelle preferenze", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If
        ' Order matters here: the UI starts in the no-file state, objects are preloaded, and
        ' ResetErrore then clears any error already reported above. The AppErrore.numero check
        ' after ControllerApertura therefore reflects only the opening itself.
        ResetStatoInterfacciaNessunFileAperto()
        PreloadOggetti()
        ResetErrore()
        ' In mode 1 the file is created before anything is opened, and the returned path replaces
        ' the start file. An empty return leaves nothing to open.
        If parFileManager.pfmAzione = 1 Then
            'la procedura FileManager è stata richiamata in modalità NUOVO
            'il path file, il tipo appendice, la descrizione elementi compilati e la descrizione copertina sono già stati passati
            'se non si sono verificati errori il file va creato
            AppStato.fileavvioparametronuovo = NuovoModuloSalvataggioDaFileManager()
        End If
        ' Only a non-empty start path triggers loading; with an empty one the form stays in the
        ' no-file state set above.
        If AppStato.fileavvioparametronuovo <> "" Then
            ' incrementoPB is set back to 1 before every load in this file, ahead of any
            ' IncrementoProgressBar call.
            incrementoPB = 1
            Dim frmBarraProgresso As New FrmProgressBar
            ' The division centres the bar on the main window. With Left 100, Width 1000 and a bar
            ' 400 wide, Left = 100 + (1000 - 400) / 2 = 400. The Double result is converted back
            ' to an integer coordinate.
            frmBarraProgresso.Left = Me.Left + (Me.Width - frmBarraProgresso.Width) / 2
            frmBarraProgresso.Top = Me.Top + (Me.Height - frmBarraProgresso.Height) / 2
            ' DoEvents lets pending paint messages run before the bar is configured and shown.
            Application.DoEvents()
            frmBarraProgresso.Text = "Caricamento file in corso...."
            frmBarraProgresso.pbarOperazione.Value = 0
            ' The bar is stored in pbarOperazioneShared before ControllerApertura and the progress
            ' calls run, since none of them receives the bar as an argument.
            pbarOperazioneShared = frmBarraProgresso.pbarOperazione
            frmBarraProgresso.Show()
            ' The result of ControllerApertura is read only through AppErrore.numero and
            ' filedaaprire. VB's And evaluates both sides, and success needs a zero error and a
            ' non-empty path.
            ControllerApertura()
            If AppErrore.numero = 0 And filedaaprire <> "" Then
                ' File-manager metadata is applied only after a successful open. pfmTipologia sets
                ' the type, and pfmDescrizione is passed to both the compiled-elements and the
                ' cover description setters.
                If parFileManager.pfmAzione = 1 Then
                    ImpostaTipologiaFile(parFileManager.pfmTipologia)
                    ImpostaTipologiaFileDescrizioneElementiCompilativi(parFileManager.pfmDescrizione)
                    ImpostaTipologiaFileDescrizioneCopertina(parFileManager.pfmDescrizione)
                End If

                IncrementoProgressBar()
                ' The tree is built between the increment and the completion of the bar, so the
                ' bar reaches its end only after FillObjTree returns.
                FillObjTree(False)
                CompletaProgressBar()
                Application.DoEvents()
                ' The progress window closes before StatoInterfacciaFileAperto switches the UI to
                ' the open-file state.
                frmBarraProgresso.Close()
                StatoInterfacciaFileAperto()
            Else
                ' The failure path also completes and closes the bar. An error box appears only
                ' when AppErrore.numero is set; a zero error with an empty filedaaprire ends
                ' silently.
                CompletaProgressBar()
                Application.DoEvents()
                frmBarraProgresso.Close()
                If AppErrore.numero <> 0 Then
                    MessageBox.Show(AppErrore.descrizione, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                End If
            End If
            'Mostro la finestra con le Info
            If messaggiofiledaaprire <> "" Then
                ' This warning is independent of success or failure and appears after either
                ' branch whenever messaggiofiledaaprire is non-empty.
                MessageBox.Show(messaggiofiledaaprire, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        End If
        ' The tips window opens at startup unless the user asked not to see it again.
        If AppPreferenze.showTooltip = 1 Then
            ' The tips window is kept in AppStato.istanzaFrmTooltip and shown modeless, so loading
            ' finishes without waiting for it to close.
            AppStato.istanzaFrmTooltip = New FrmTooltip
            AppStato.istanzaFrmTooltip.Show()
        End If

    End Sub

#End Region

#Region "Procedure gestione file"

    ''' <summary>
    ''' Creates a file through NuovoModuloSalvataggio and loads it with the startup sequence, but
    ''' applies no file-manager metadata.
    ''' </summary>
    Private Sub NuovoFileSalvataggio()
        ResetStatoInterfacciaNessunFileAperto()
        Dim fileNuovo As String = ""
        fileNuovo = NuovoModuloSalvataggio()
        ' ResetErrore runs after the creation call, so an error set while creating the file is not
        ' what the check after ControllerApertura sees.
        ResetErrore()
        ' An empty result does not clear AppStato.fileavvioparametronuovo; whatever value it
        ' already held still drives the block below.
        If fileNuovo <> "" Then
            AppStato.fileavvioparametronuovo = fileNuovo
        End If
        If AppStato.fileavvioparametronuovo <> "" Then
            incrementoPB = 1
            Dim frmBarraProgresso As New FrmProgressBar
            frmBarraProgresso.Left = Me.Left + (Me.Width - frmBarraProgresso.Width) / 2
            frmBarraProgresso.Top = Me.Top + (Me.Height - frmBarraProgresso.Height) / 2
            Application.DoEvents()
            frmBarraProgresso.Text = "Caricamento file in corso...."
            frmBarraProgresso.pbarOperazione.Value = 0
            pbarOperazioneShared = frmBarraProgresso.pbarOperazione
            frmBarraProgresso.Show()
            ControllerApertura()
            If AppErrore.numero = 0 And filedaaprire <> "" Then
                IncrementoProgressBar()
                FillObjTree(False)
                CompletaProgressBar()
                Application.DoEvents()
                frmBarraProgresso.Close()
                StatoInterfacciaFileAperto()
            Else
                CompletaProgressBar()
                Application.DoEvents()
                frmBarraProgresso.Close()
                If AppErrore.numero <> 0 Then
                    MessageBox.Show(AppErrore.descrizione, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                End If
            End If
            If messaggiofiledaaprire <> "" Then
                MessageBox.Show(messaggiofiledaaprire, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for a file through ApriModuloSalvataggio and loads it with the same sequence as
    ''' NuovoFileSalvataggio, including the same handling of an empty result.
    ''' </summary>
    Private Sub ApriFileSalvataggio()
        ResetStatoInterfacciaNessunFileAperto()
        Dim fileAperto As String = ""
        fileAperto = ApriModuloSalvataggio()
        ResetErrore()
        If fileAperto <> "" Then
            AppStato.fileavvioparametronuovo = fileAperto
        End If
        If AppStato.fileavvioparametronuovo <> "" Then
            incrementoPB = 1
            Dim frmBarraProgresso As New FrmProgressBar
            frmBarraProgresso.Left = Me.Left + (Me.Width - frmBarraProgresso.Width) / 2
            frmBarraProgresso.Top = Me.Top + (Me.Height - frmBarraProgresso.Height) / 2
            Application.DoEvents()
            frmBarraProgresso.Text = "Caricamento file in corso...."
            frmBarraProgresso.pbarOperazione.Value = 0
            pbarOperazioneShared = frmBarraProgresso.pbarOperazione
            frmBarraProgresso.Show()
            ControllerApertura()
            If AppErrore.numero = 0 And filedaaprire <> "" Then
                IncrementoProgressBar()
                FillObjTree(False)
                CompletaProgressBar()
                Application.DoEvents()
                frmBarraProgresso.Close()
                StatoInterfacciaFileAperto()
            Else
                CompletaProgressBar()
                Application.DoEvents()
                frmBarraProgresso.Close()
                If AppErrore.numero <> 0 Then
                    MessageBox.Show(AppErrore.descrizione, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                End If
            End If
            If messaggiofiledaaprire <> "" Then
                MessageBox.Show(messaggiofiledaaprire, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads a path already chosen from the recent-documents list, with no dialog in between. An
    ''' empty argument behaves like an empty dialog result in the procedures above.
    ''' </summary>
    Private Sub ApriFileDocumentoRecente(ByVal fileDocumentoRecente As String)
        ResetStatoInterfacciaNessunFileAperto()
        Dim fileAperto As String = ""
        fileAperto = fileDocumentoRecente
        ResetErrore()
        If fileAperto <> "" Then
            AppStato.fileavvioparametronuovo = fileAperto
        End If
        If AppStato.fileavvioparametronuovo <> "" Then
            incrementoPB = 1
            Dim frmBarraProgresso As New FrmProgressBar
            frmBarraProgresso.Left = Me.Left + (Me.Width - frmBarraProgresso.Width) / 2
            frmBarraProgresso.Top = Me.Top + (Me.Height - frmBarraProgresso.Height) / 2
            Application.DoEvents()
            frmBarraProgresso.Text = "Caricamento file in corso...."
            frmBarraProgresso.pbarOperazione.Value = 0
            pbarOperazioneShared = frmBarraProgresso.pbarOperazione
            frmBarraProgresso.Show()
            ControllerApertura()
            If AppErrore.numero = 0 And filedaaprire <> "" Then
                IncrementoProgressBar()
                FillObjTree(False)
                CompletaProgressBar()
                Application.DoEvents()
                frmBarraProgresso.Close()
                StatoInterfacciaFileAperto()
            Else
                CompletaProgressBar()
                Application.DoEvents()
                frmBarraProgresso.Close()
                If AppErrore.numero <> 0 Then
                    MessageBox.Show(AppErrore.descrizione, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                End If
            End If
            If messaggiofiledaaprire <> "" Then
                MessageBox.Show(messaggiofiledaaprire, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        End If
    End Sub

#End Region

#Region "Procedure navigazione elementi"

    ''' <summary>
    ''' Builds the comma-separated key of the current selection used by IndiceElementiHT and parsed
    ''' by EffettuaMovimento. For REQUISITO of subtype REC with requirement 3, section 1 and chapter
    ''' 2, the key is "REC,3,SEC,1,CAC,2".
    ''' </summary>
    Private Function ComponiCodificaElementoSelezionato() As String
        Dim codifica As String = ""
        Try
            ' Each key starts with its own type code and id, followed by the ancestor pairs in the
            ' order section, chapter, requirement.
            Select Case ElementoSelezionato.eleTipo
                Case "SEZIONE"
                    Select Case ElementoSelezionato.eleTipoSezione
                        Case "SEC"
                            codifica = "SEC," & ElementoSelezionato.eleSezione
                        Case "SEV"
                            codifica = "SEV," & ElementoSelezionato.eleSezione
                    End Select
                Case "CAPITOLO"
                    Select Case ElementoSelezionato.eleTipoCapitolo
                        Case "CAC"
                            codifica = "CAC," & ElementoSelezionato.eleCapitolo & ",SEC," & ElementoSelezionato.eleSezione
                        Case "CAV"
                            codifica = "CAV," & ElementoSelezionato.eleCapitolo & ",SEV," & ElementoSelezionato.eleSezione
                    End Select
                Case "REQUISITO"
                    Select Case ElementoSelezionato.eleTipoRequisito
                        Case "REC"
                            codifica = "REC," & ElementoSelezionato.eleRequisito & ",SEC," & ElementoSelezionato.eleSezione & ",CAC," & ElementoSelezionato.eleCapitolo
                        Case "REV"
                            codifica = "REV," & ElementoSelezionato.eleRequisito & ",SEV," & ElementoSelezionato.eleSezione & ",CAV," & ElementoSelezionato.eleCapitolo
                    End Select
                ' A comma key always carries the SEV, CAV and REV codes, whatever subtypes
                ' ElementoSelezionato holds.
                Case "COMMA"
                    codifica = "COM," & ElementoSelezionato.eleComma & ",SEV," & ElementoSelezionato.eleSezione & ",CAV," & ElementoSelezionato.eleCapitolo & ",REV," & ElementoSelezionato.eleRequisito
                ' A paragraph key always carries the SEC, CAC and REC codes, in the same fixed
                ' order.
                Case "PARAGRAFO"
                    codifica = "PAR," & ElementoSelezionato.eleParagrafo & ",SEC," & ElementoSelezionato.eleSezione & ",CAC," & ElementoSelezionato.eleCapitolo & ",REC," & ElementoSelezionato.eleRequisito
            End Select
        Catch ex As Exception
            ' An exception yields an empty key, and so does any type or subtype not listed above.
            ' Callers read an empty key as no usable selection.
            codifica = ""
        End Try
        Return codifica
    End Function

    ''' <summary>
    ''' Decodes a key of the format built by ComponiCodificaElementoSelezionato back into
    ''' ElementoSelezionato, then refreshes the view.
    ''' </summary>
    Private Sub EffettuaMovimento(ByVal elemento As String)
        ' Moves are ignored while eleVisualizzazioneGestioneTerminata is not 1 or the key is
        ' empty, so a request during display handling has no effect.
        If ElementoSelezionato.eleVisualizzazioneGestioneTerminata = 1 AndAlso elemento <> "" Then
            Dim parti() As String
            ' For example, "PAR,7,SEC,1,CAC,2,REC,3" splits into eight parts. parti(0) is the type
            ' code, parti(1) the element's own id, and each later pair gives an ancestor's type
            ' and id.
            parti = elemento.Split(","c)
            ' Only the fields for the levels in the key are written. Deeper fields, such as
            ' eleRequisito when moving to a chapter, keep their earlier values. A key with too few
            ' parts raises IndexOutOfRangeException, which this method does not catch.
            Select Case parti(0)
                Case "SEC"
                    ElementoSelezionato.eleTipo = "SEZIONE"
                    ' The prefix itself becomes the section subtype, so SEC and SEV round-trip
                    ' through ComponiCodificaElementoSelezionato.
                    ElementoSelezionato.eleTipoSezione = parti(0)
                    ElementoSelezionato.eleSezione = parti(1)
                Case "SEV"
                    ElementoSelezionato.eleTipo = "SEZIONE"
                    ElementoSelezionato.eleTipoSezione = parti(0)
                    ElementoSelezionato.eleSezione = parti(1)
                Case "CAC"
                    ElementoSelezionato.eleTipo = "CAPITOLO"
                    ' From chapter level down, the section pair sits in parti(2) and parti(3), and
                    ' the chapter pair sits in parti(4) and parti(5) where present.
                    ElementoSelezionato.eleTipoSezione = parti(2)
                    ElementoSelezionato.eleSezione = parti(3)
                    ElementoSelezionato.eleTipoCapitolo = parti(0)
                    ElementoSelezionato.eleCapitolo = parti(1)
                Case "CAV"
                    ElementoSelezionato.eleTipo = "CAPITOLO"
                    ElementoSelezionato.eleTipoSezione = parti(2)
                    ElementoSelezionato.eleSezione = parti(3)
                    ElementoSelezionato.eleTipoCapitolo = parti(0)
                    ElementoSelezionato.eleCapitolo = parti(1)
                Case "REC"
                    ElementoSelezionato.eleTipo = "REQUISITO"
                    ElementoSelezionato.eleTipoSezione = parti(2)
                    ElementoSelezionato.eleSezione = parti(3)
                    ElementoSelezionato.eleTipoCapitolo = parti(4)
                    ElementoSelezionato.eleCapitolo = parti(5)
                    ElementoSelezionato.eleTipoRequisito = parti(0)
                    ElementoSelezionato.eleRequisito = parti(1)
                Case "REV"
                    ElementoSelezionato.eleTipo = "REQUISITO"
                    ElementoSelezionato.eleTipoSezione = parti(2)
                    ElementoSelezionato.eleSezione = parti(3)
                    ElementoSelezionato.eleTipoCapitolo = parti(4)
                    ElementoSelezionato.eleCapitolo = parti(5)
                    ElementoSelezionato.eleTipoRequisito = parti(0)
                    ElementoSelezionato.eleRequisito = parti(1)
                Case "PAR"
                    ElementoSelezionato.eleTipo = "PARAGRAFO"
                    ElementoSelezionato.eleTipoSezione = parti(2)
                    ElementoSelezionato.eleSezione = parti(3)
                    ElementoSelezionato.eleTipoCapitolo = parti(4)
                    ElementoSelezionato.eleCapitolo = parti(5)
                    ElementoSelezionato.eleTipoRequisito = parti(6)
                    ElementoSelezionato.eleRequisito = parti(7)
                    ElementoSelezionato.eleTipoParagrafo = parti(0)
                    ElementoSelezionato.eleParagrafo = parti(1)
                Case "COM"
                    ElementoSelezionato.eleTipo = "COMMA"
                    ElementoSelezionato.eleTipoSezione = parti(2)
                    ElementoSelezionato.eleSezione = parti(3)
                    ElementoSelezionato.eleTipoCapitolo = parti(4)
                    ElementoSelezionato.eleCapitolo = parti(5)
                    ElementoSelezionato.eleTipoRequisito = parti(6)
                    ElementoSelezionato.eleRequisito = parti(7)
                    ElementoSelezionato.eleTipoComma = parti(0)
                    ElementoSelezionato.eleComma = parti(1)
            End Select
            ' The view is refreshed whenever the gate passes, even when the prefix matched no case
            ' and ElementoSelezionato was left unchanged.
            ControllerVisualizzazione()
        End If
    End Sub

    ''' <summary>
    ''' Routes a link by its type code. COP, INT and DOA open the cover, header and attachments
    ''' windows and ignore elemento. Unlisted codes do nothing, and any exception is swallowed.
    ''' </summary>
    Private Sub EffettuaMovimentoCollegamentiFiles(ByVal elemento As String, ByVal tipo As String)
        Try
            Select Case tipo
                Case "COP"
                    MostraCopertina()
                Case "INT"
                    MostraIntestazione()
                Case "DOA"
                    MostraDocumentiAllegati()
                ' AR and FT links both carry an element key and are handled by the same move.
                Case "AR"
                    EffettuaMovimento(elemento)
                Case "FT"
                    EffettuaMovimento(elemento)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the nearest earlier comma or paragraph in the ordered element list, skipping
    ''' sections, chapters and requirements.
    ''' </summary>
    Private Sub MovimentoIndietro()
        Try
            Dim codifica As String = ComponiCodificaElementoSelezionato()
            If codifica <> "" Then
                Dim indice As Integer = -1
                ' IndiceElementiHT maps the key to its position in IndiceElementi. If the
                ' selection is at position 5, the scan starts at 4; at position 0 the result is -1
                ' and nothing moves.
                indice = CInt(IndiceElementiHT(codifica)) - 1
                If indice > -1 Then
                    ' The scan runs 4, 3 down to 0 and stops at the first COM or PAR entry. If
                    ' none is found, the selection stays where it is.
                    For i As Integer = indice To 0 Step -1
                        Dim elementoIndice As StrIndiceElementi = CType(IndiceElementi(i), StrIndiceElementi)
                        If elementoIndice.tipoElemento = "COM" Or elementoIndice.tipoElemento = "PAR" Then
                            EffettuaMovimento(elementoIndice.codificaElemento)
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors MovimentoIndietro in the forward direction, and every exception is swallowed here
    ''' too.
    ''' </summary>
    Private Sub MovimentoAvanti()
        Dim codifica As String
        Dim indice, i As Integer
        Dim elementoIndice As StrIndiceElementi
        Try
            Try
                codifica = ComponiCodificaElementoSelezionato()
                If codifica <> "" Then
                    indice = -1
                    ' If the selection is at position 5 in a list of 10, the scan covers 6 to 9.
                    ' At the last position, indice equals Count and the scan is skipped.
                    indice = CInt(IndiceElementiHT(codifica)) + 1
                    If indice <= IndiceElementi.Count - 1 Then
                        For i = indice To IndiceElementi.Count - 1
                            elementoIndice = CType(IndiceElementi(i), StrIndiceElementi)
                            If elementoIndice.tipoElemento = "COM" Or elementoIndice.tipoElemento = "PAR" Then
                                EffettuaMovimento(elementoIndice.codificaElemento)
                                Exit For
                            End If
                        Next
                    End If
                End If
            Catch exInterno As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Procedure apertura finestre"

    Private Sub MostraDocumentiRecenti()
        ' The value is cleared first, so only a document picked in this showing of the dialog is
        ' opened afterwards.
        AppStato.drDocumentoRecente = ""
        Dim finestra As New FrmDocumentiRecenti
        finestra.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released
        ' explicitly here and in the similar procedures below.
        finestra.Dispose()
        If AppStato.drDocumentoRecente <> "" Then
            ApriFileDocumentoRecente(AppStato.drDocumentoRecente)
        End If
    End Sub

    Private Sub MostraPreferenze()
        Dim finestra As New FrmPreferenze
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraStampa()
        ' The evaluation index is computed before the print dialog opens.
        ElaboraIndiceValutazione()
        Dim finestra As New FrmStampa
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraDistibuzioneDocumento()
        Dim finestra As New FrmDistribuzioneDocumento
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraConvertiDocumento()
        Dim finestra As New FrmConvertiDocumento
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraImportaVersionePrecedente()
        Dim finestra As New FrmImportaVersionePrecedente
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraRegistrazione()
        Dim finestra As New FrmRegistrazione
        finestra.ShowDialog()
    End Sub

    Private Sub MostraCopertina()
        ' The cover data is loaded before the lookup, and the lookup is by the fixed key
        ' "copertina".
        CaricaDatiCopertine()
        Dim rigaCopertina As XSalvataggio.CopertineRow = dlSalvataggio.dsSalvataggio.Copertine.FindBycopCodice("copertina")
        If rigaCopertina IsNot Nothing Then
            ' AppStato.copertina records whether that cover row exists, holding the key when found
            ' and an empty string otherwise. It is set before the edit window opens.
            AppStato.copertina = "copertina"
        Else
            AppStato.copertina = ""
        End If
        Dim finestra As New FrmEditCopertina
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraIntestazione()
        CaricaDatiIntestazioni()
        ' Header data is loaded and looked up by the fixed key "intestazione", following the cover
        ' pattern.
        Dim rigaIntestazione As XSalvataggio.IntestazioniRow = dlSalvataggio.dsSalvataggio.Intestazioni.FindByintCodice("intestazione")
        If rigaIntestazione IsNot Nothing Then
            ' AppStato.intestazione holds the key when the row exists and an empty string
            ' otherwise, and it is set before the edit window opens.
            AppStato.intestazione = "intestazione"
        Else
            AppStato.intestazione = ""
        End If
        Dim finestra As New FrmEditIntestazione
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraTabellaRevisioni()
        ' Each of these procedures loads its section's data first, so the modal window opens with
        ' current rows.
        CaricaDatiTabellaRevisioni()
        Dim finestra As New FrmTabellaRevisioni
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraQuadroNormativo()
        CaricaDatiQuadroNormativo()
        Dim finestra As New FrmQuadroNormativo
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraDocumentiAllegati()
        CaricaDatiDocumentiAllegati()
        Dim finestra As New FrmDocumentiAllegati
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraToDoList()
        CaricaDatiToDoList()
        Dim finestra As New FrmToDo
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraNoteDocumento()
        CaricaDatiNoteDocumento()
        Dim finestra As New FrmNoteDocumento
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraInformazioniDocumento()
        Dim finestra As New FrmInformazioniDocumento
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraProprietaDocumento()
        Dim finestra As New FrmProprietaDocumento
        finestra.ShowDialog()
        finestra.Dispose()
    End Sub

    Private Sub MostraInformazioniDsBranotixFast()
        Dim finestra As New FrmInformazioniDSVeF
        finestra.ShowDialog()
    End Sub

#End Region

End Class
