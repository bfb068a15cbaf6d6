' Loads one ArCriticita row from the shared in-memory dataset into this edit form, checks the
' order field, and writes the form back as a new row or as changes to an existing one.
' ClassMain.AppStato.arcId picks the mode in both CaricaDati and SalvaDati: -1 means a new record
' and a positive value names an existing row. The exposed persons are kept in the form field
' testoPersoneEsposte as NewLine-separated lines, which EliminaPersoneEsposte edits and SalvaDati
' stores. SalvaDati sends changes through the daArCriticita adapter, then calls AcceptChanges, and
' closes the form only when every step succeeded.
Option Strict Off
Option Explicit On

Imports System.Environment
Imports System.Text.RegularExpressions
Imports System.Data.OleDb

Partial Public Class FrmEditArCriticita
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione maschere Windows Form "

#End Region

    ''' <summary>
    ''' Removes from testoPersoneEsposte the line whose position equals the first selected index in
    ''' the list view, then redraws the list from the rebuilt text. This relies on the list showing
    ''' one item per line, in the same order as the text. Example: the lines "A", "B", "C" with item
    ''' 1 selected give "A" NewLine "C". Any exception is caught and ignored, so the user sees no
    ''' message.
    ''' </summary>
    Private Sub EliminaPersoneEsposte()
        Try
            ' Nothing happens when no item is selected; with several items selected only the first
            ' index is used.
            If lsvPersoneEsposte.SelectedIndices Is Nothing = False AndAlso lsvPersoneEsposte.SelectedIndices.Count > 0 Then
                Dim indice As Integer = lsvPersoneEsposte.SelectedIndices(0)

                ' ripartisco ed elimino 
                ' quindi ricprendo le persone esposte senza quella eliminata

                Dim righe() As String = Regex.Split(testoPersoneEsposte, Environment.NewLine)
                ' The text is rebuilt into the same field, so the list and the value SalvaDati
                ' stores stay in step.
                testoPersoneEsposte = ""
                For i As Integer = 0 To righe.Length - 1
                    If i <> indice Then
                        'qui non devo aggiungere il ritorno alla riga perchè Regex.Split lo restituisce togliendolo lo devo rimettare io
                        If i = righe.Length - 1 Then
                            testoPersoneEsposte = testoPersoneEsposte & righe(i)
                        Else
                            testoPersoneEsposte = testoPersoneEsposte & righe(i) & Environment.NewLine
                        End If
                    End If
                Next
                ' Redraws the list from the new text, so the list indices line up with the lines
                ' again before the next delete.
                PopolaLsvPersoneEsposte(testoPersoneEsposte)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Fills the controls according to ClassMain.AppStato.arcId: -1 clears them for a new record
    ''' with a suggested order, and a positive id copies the matching row. Any other value, such as
    ''' 0, runs neither branch and leaves the controls and the caption as they were.
    ''' </summary>
    Private Sub CaricaDati()

        If ClassMain.AppStato.arcId = -1 Then

            ' A new record is offered the next order value after the highest one in the table.
            txtOrdine.Text = getMaxOrdine().ToString
            txtPericolo.Text = ""
            txtLocazionePericolo.Text = ""
            cboPerNo.Value = 0

            cboGravitaIn.Value = 0
            cboFrequenzaIn.Value = 0
            cboProbabilitaIn.Value = 0
            cboEvitabilitaIn.Value = 0
            txtClasseIn.Text = ""

            cboGravitaOut.Value = 0
            cboFrequenzaOut.Value = 0
            cboProbabilitaOut.Value = 0
            cboEvitabilitaOut.Value = 0
            txtClasseOut.Text = ""


            chkMisuraSufficiente.Checked = False
            chkMisuraInsufficiente.Checked = False

            txtMisureDiSicurezza.Text = ""

            txtCommenti.Text = ""

            cboFasiDiVita.Text = ""
            cboPericolo.Text = ""
            ' Both combos are reloaded with an empty selection for a new record.
            PopolaComboFasiDiVita("")
            PopolaComboPericolo("")

            testoPersoneEsposte = ""
            PopolaLsvPersoneEsposte(testoPersoneEsposte)

            ' The class graph is recomputed from the zeroed combos so it matches the cleared form.
            CalcolaGraficoClasse()

            Me.Text = "Nuovo"
        End If

        If ClassMain.AppStato.arcId > 0 Then
            ' FindByarcId returns Nothing for an unknown id; then the controls keep their current
            ' values, but the caption still becomes "Modifica".
            Dim arcr As XSalvataggio.ArCriticitaRow = ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita.FindByarcId(ClassMain.AppStato.arcId)
            If arcr Is Nothing = False Then
                txtOrdine.Text = arcr.arcOrdine.ToString
                txtPericolo.Text = arcr.arcPericolo
                txtLocazionePericolo.Text = arcr.arcLocazionePericolo
                cboPerNo.Value = arcr.arcPerNo


                cboGravitaIn.Value = arcr.arcGravitaSeIn
                cboFrequenzaIn.Value = arcr.arcFrequenzaFrIn
                cboProbabilitaIn.Value = arcr.arcProbabilitaPrIn
                cboEvitabilitaIn.Value = arcr.arcEvitabilitaAvIn
                txtClasseIn.Text = arcr.arcClasseClIn.ToString  'calcolo


                cboGravitaOut.Value = arcr.arcGravitaSeOut
                cboFrequenzaOut.Value = arcr.arcFrequenzaFrOut
                cboProbabilitaOut.Value = arcr.arcProbabilitaPrOut
                cboEvitabilitaOut.Value = arcr.arcEvitabilitaAvOut
                txtClasseOut.Text = arcr.arcClasseClOut.ToString  'calcolo

                'ora si capisce perchè ho messo le due chiavi e non una sola in sicurezza adeguata ....immagino
                If arcr.arcSicurezzaAdeguata.ToLower = "si" Then
                    chkMisuraSufficiente.Checked = True
                Else
                    chkMisuraSufficiente.Checked = False
                    If arcr.arcSicurezzaAdeguata.ToLower = "no" Then
                        chkMisuraInsufficiente.Checked = True
                    Else
                        chkMisuraInsufficiente.Checked = False
                    End If
                End If

                txtMisureDiSicurezza.Text = arcr.arcMisureSicurezza

                txtCommenti.Text = arcr.arcCommenti
                txtRischiResiduiCommento.Text = arcr.arcRischiResiduiCommento

                PopolaComboFasiDiVita(arcr.arcFasiDiVita)
                ' The hazard combo is loaded from the arcTempStrA column, the same column the
                ' update path of SalvaDati fills from cboPericolo.Text.
                PopolaComboPericolo(arcr.arcTempStrA)
                testoPersoneEsposte = arcr.arcPersoneEsposte
                PopolaLsvPersoneEsposte(testoPersoneEsposte)

                ' Recomputed after all combos are set, so the graph reflects the loaded values.
                CalcolaGraficoClasse()
            End If
            Me.Text = "Modifica"
        End If

    End Sub
    ''' <summary>
    ''' Returns the highest arcOrdine in the in-memory table plus AppPreferenze.incrOrdine. Example:
    ''' orders 10, 20 and 30 with incrOrdine 10 give 40; an empty table gives incrOrdine alone.
    ''' </summary>
    Private Function getMaxOrdine() As Integer
        Dim coloreMax As Integer = 0
        Try
            For i As Integer = 0 To ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita.Rows.Count - 1
                If CInt(ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita.Item(i)("arcOrdine")) > coloreMax Then
                    coloreMax = CInt(ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita.Item(i)("arcOrdine"))
                End If
            Next
            coloreMax += ClassMain.AppPreferenze.incrOrdine
        Catch ex As Exception
            ' Any failure, such as a cell CInt cannot convert, makes the result 0 instead of a
            ' partial maximum.
            coloreMax = 0   'SE C'E' PROBLEMA MI RISPARMIA VARIE CONTROVERIFICHE
        End Try
        Return coloreMax
    End Function


    ''' <summary>
    ''' Returns 1 when the order field passes ClassMain.isNumeric and can be normalised, and 0
    ''' otherwise, after showing an error message for the failed check. _controlli counts passed
    ''' checks; with one check in place, exactly one pass is needed for 1.
    ''' </summary>
    Private Function ControllaDati() As Integer
        Dim ris As Integer = 0
        Dim _controlli As Integer = 0
        Try
            'ciao .. NON SERVE PIU' INSERIRE TUTTI I CAMPI ..NEMMENO I CAMPI OBBLIGATORIRI

            If ClassMain.isNumeric(txtOrdine.Text) = False Then
                MessageBox.Show("Valore non valido per il campo Ordine", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Else
                ' Truncate drops the fraction toward zero, so 7.9 becomes 7 and -3.5 becomes -3,
                ' leaving whole-number text for the Integer.Parse calls in SalvaDati. If
                ' Decimal.Parse throws here, the catch returns 0 without any message.
                txtOrdine.Text = Decimal.Truncate(Decimal.Parse(txtOrdine.Text)).ToString
                _controlli += 1

            End If


            If _controlli = 1 Then
                ris = 1
            End If
        Catch ex As Exception
            ris = 0
        End Try
        Return ris
    End Function

    ''' <summary>
    ''' Writes the form into ArCriticita. For arcId -1 it builds and inserts a full new row; for a
    ''' positive arcId it copies only the columns whose values differ. Both paths then call Update
    ''' on the adapter and AcceptChanges. Any exception is shown in a message box and the form stays
    ''' open.
    ''' </summary>
    Private Sub SalvaDati()

        ' Recomputed first, so the class colour and description fields read further down match the
        ' current combo values.
        CalcolaGraficoClasse()


        Try
            If ClassMain.AppStato.arcId = -1 Then

                Dim ar As XSalvataggio.ArCriticitaRow
                'we add the new record into Table in memory
                ar = ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita.NewArCriticitaRow

                ' Integer.Parse throws on text that is not a whole number; the outer catch then
                ' reports it and the form is not closed.
                ar.arcOrdine = Integer.Parse(txtOrdine.Text)
                ar.arcSerNo = 0
                ar.arcPericolo = txtPericolo.Text
                ar.arcLocazionePericolo = txtLocazionePericolo.Text


                ar.arcPerNo = CType(cboPerNo.Value, Integer)

                ar.arcGravitaSeIn = CType(cboGravitaIn.Value, Integer)
                ar.arcFrequenzaFrIn = CType(cboFrequenzaIn.Value, Integer)
                ar.arcProbabilitaPrIn = CType(cboProbabilitaIn.Value, Integer)
                ar.arcEvitabilitaAvIn = CType(cboEvitabilitaIn.Value, Integer)

                ar.arcGravitaSeOut = CType(cboGravitaOut.Value, Integer)
                ar.arcFrequenzaFrOut = CType(cboFrequenzaOut.Value, Integer)
                ar.arcProbabilitaPrOut = CType(cboProbabilitaOut.Value, Integer)
                ar.arcEvitabilitaAvOut = CType(cboEvitabilitaOut.Value, Integer)

                ' An empty class text is stored as 0 rather than being parsed.
                If txtClasseIn.Text <> "" Then
                    ar.arcClasseClIn = Integer.Parse(txtClasseIn.Text)
                Else
                    ar.arcClasseClIn = 0
                End If
                If txtClasseOut.Text <> "" Then
                    ar.arcClasseClOut = Integer.Parse(txtClasseOut.Text)
                Else
                    ar.arcClasseClOut = 0
                End If


                ' Same three-way mapping CaricaDati reads: sufficient wins over insufficient, and
                ' neither checked stores an empty string.
                If chkMisuraSufficiente.Checked = True Then
                    ar.arcSicurezzaAdeguata = "si"
                Else
                    If chkMisuraInsufficiente.Checked = True Then
                        ar.arcSicurezzaAdeguata = "no"
                    Else
                        ar.arcSicurezzaAdeguata = ""
                    End If
                End If
                ar.arcRischiResidui = ""

                ar.arcMisureSicurezza = txtMisureDiSicurezza.Text
                ar.arcCommenti = txtCommenti.Text
                ar.arcRischiResiduiCommento = txtRischiResiduiCommento.Text

                ar.arcFasiDiVita = cboFasiDiVita.Text
                ar.arcTempStrA = cboPericolo.Text
                ar.arcPersoneEsposte = testoPersoneEsposte

                ' Ties the record to the element currently selected in ClassMain.
                ar.comCodice = ClassMain.ElementoSelezionato.eleComma
                ar.arcClasseClColoreIn = coloreIN
                ar.arcClasseClDescrizioneIn = ""
                ar.arcClasseClColoreOut = coloreOUT
                ar.arcClasseClDescrizioneOut = ""

                ' Columns this form does not edit get fixed defaults of 0 or an empty string.
                ar.arcGravitaSe = 0
                ar.arcFrequenzaFr = 0
                ar.arcProbabilitaPr = 0
                ar.arcEvitabilitaAv = 0
                ar.arcClasseCl = 0

                ' When abilitatoSILPL is true, the SIL columns copy the In combo values and the In
                ' class, with coloreIN and descrizioneSIL; otherwise they are zeros and empty
                ' strings. The PL block below follows the same rule with descrizionePL.
                If abilitatoSILPL = True Then
                    ar.arcGravitaSeSil = CType(cboGravitaIn.Value, Integer)
                    ar.arcFrequenzaFrSil = CType(cboFrequenzaIn.Value, Integer)
                    ar.arcProbabilitaPrSil = CType(cboProbabilitaIn.Value, Integer)
                    ar.arcEvitabilitaAvSil = CType(cboEvitabilitaIn.Value, Integer)

                    If txtClasseIn.Text <> "" Then
                        ar.arcClasseClSil = Integer.Parse(txtClasseIn.Text)
                    Else
                        ar.arcClasseClSil = 0
                    End If

                    ar.arcClasseClColoreSil = coloreIN
                    ar.arcClasseClDescrizioneSil = descrizioneSIL
                Else
                    ar.arcGravitaSeSil = 0
                    ar.arcFrequenzaFrSil = 0
                    ar.arcProbabilitaPrSil = 0
                    ar.arcEvitabilitaAvSil = 0
                    ar.arcClasseClSil = 0

                    ar.arcClasseClColoreSil = ""
                    ar.arcClasseClDescrizioneSil = ""
                End If

                If abilitatoSILPL = True Then
                    ar.arcGravitaSePl = CType(cboGravitaIn.Value, Integer)
                    ar.arcFrequenzaFrPl = CType(cboFrequenzaIn.Value, Integer)
                    ar.arcProbabilitaPrPl = CType(cboProbabilitaIn.Value, Integer)
                    ar.arcEvitabilitaAvPl = CType(cboEvitabilitaIn.Value, Integer)
                    If txtClasseIn.Text <> "" Then
                        ar.arcClasseClPl = Integer.Parse(txtClasseIn.Text)
                    Else
                        ar.arcClasseClPl = 0
                    End If

                    ar.arcClasseClColorePl = coloreIN
                    ar.arcClasseClDescrizionePl = descrizionePL
                Else
                    ar.arcGravitaSePl = 0
                    ar.arcFrequenzaFrPl = 0
                    ar.arcProbabilitaPrPl = 0
                    ar.arcEvitabilitaAvPl = 0
                    ar.arcClasseClPl = 0

                    ar.arcClasseClColorePl = ""
                    ar.arcClasseClDescrizionePl = ""
                End If
                ar.arcNote = ""
                ar.arcNoteNum = 0

                ar.arcTempIntA = 0
                ar.arcTempIntB = 0
                ar.arcTempIntC = 0
                ar.arcTempIntD = 0
                ar.arcTempIntE = 0

                ar.arcTempStrA = ""
                ar.arcTempStrB = ""
                ar.arcTempStrC = ""
                ar.arcTempStrD = ""
                ar.arcTempStrE = ""

                ' The row is added to the in-memory table first, because Update sends only rows
                ' the table holds.
                ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita.AddArCriticitaRow(ar)
                'use the Dataadapter update() method 
                'to push in memory table schanges to db
                Try
                    ClassMain.dlSalvataggio.daArCriticita.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita)
                Catch
                    ' If the adapter fails, the row is taken out of the in-memory table so it is
                    ' not sent again by a later Update. Throw then passes the error to the outer
                    ' catch, which shows it.
                    ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita.Rows.Remove(ar)
                    Throw
                End Try
                ' AcceptChanges marks every row of the table as unchanged, so the next Update
                ' sends nothing for them.
                ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita.AcceptChanges()

                ' From here arcId holds the new row's key, so when that key is positive the update
                ' block below also runs for the new record.
                ClassMain.AppStato.arcId = ar.arcId
            End If

            ' Edit path: each form value is compared with the stored column, and the column is
            ' assigned only when the two differ.
            If ClassMain.AppStato.arcId > 0 Then

                Dim arcr As XSalvataggio.ArCriticitaRow = ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita.FindByarcId(ClassMain.AppStato.arcId)
                If arcr Is Nothing = False Then
                    If Integer.Parse(txtOrdine.Text) <> arcr.arcOrdine Then arcr.arcOrdine = Integer.Parse(txtOrdine.Text)
                    If cboFasiDiVita.Text <> arcr.arcFasiDiVita Then arcr.arcFasiDiVita = cboFasiDiVita.Text
                    If cboPericolo.Text <> arcr.arcTempStrA Then arcr.arcTempStrA = cboPericolo.Text
                    If txtPericolo.Text <> arcr.arcPericolo Then arcr.arcPericolo = txtPericolo.Text
                    If txtLocazionePericolo.Text <> arcr.arcLocazionePericolo Then arcr.arcLocazionePericolo = txtLocazionePericolo.Text
                    If testoPersoneEsposte <> arcr.arcPersoneEsposte Then arcr.arcPersoneEsposte = testoPersoneEsposte
                    'arcMisureSicurezza

                    If txtMisureDiSicurezza.Text <> arcr.arcMisureSicurezza Then arcr.arcMisureSicurezza = txtMisureDiSicurezza.Text
                    If txtCommenti.Text <> arcr.arcCommenti Then arcr.arcCommenti = txtCommenti.Text
                    If txtRischiResiduiCommento.Text <> arcr.arcRischiResiduiCommento Then arcr.arcRischiResiduiCommento = txtRischiResiduiCommento.Text

                    ' Same three-way mapping as the insert path, worked out before the comparison.
                    Dim sicurezzaAdeguata As String = ""
                    If chkMisuraSufficiente.Checked = True Then
                        sicurezzaAdeguata = "si"
                    Else
                        If chkMisuraInsufficiente.Checked = True Then
                            sicurezzaAdeguata = "no"
                        Else
                            sicurezzaAdeguata = ""
                        End If
                    End If
                    If sicurezzaAdeguata <> arcr.arcSicurezzaAdeguata Then arcr.arcSicurezzaAdeguata = sicurezzaAdeguata


                    ' An empty class text counts as 0, matching what the insert path stores.
                    Dim arcClasseClIn As Integer = 0
                    If txtClasseIn.Text <> "" Then
                        arcClasseClIn = Integer.Parse(txtClasseIn.Text)
                    Else
                        arcClasseClIn = 0
                    End If
                    If arcClasseClIn <> arcr.arcClasseClIn Then arcr.arcClasseClIn = arcClasseClIn

                    Dim arcClasseClOut As Integer = 0
                    If txtClasseOut.Text <> "" Then
                        arcClasseClOut = Integer.Parse(txtClasseOut.Text)
                    Else
                        arcClasseClOut = 0
                    End If
                    If arcClasseClOut <> arcr.arcClasseClOut Then arcr.arcClasseClOut = arcClasseClOut

                    If CType(cboPerNo.Value, Integer) <> arcr.arcPerNo Then arcr.arcPerNo = CType(cboPerNo.Value, Integer)

                    If CType(cboGravitaIn.Value, Integer) <> arcr.arcGravitaSeIn Then arcr.arcGravitaSeIn = CType(cboGravitaIn.Value, Integer)
                    If CType(cboFrequenzaIn.Value, Integer) <> arcr.arcFrequenzaFrIn Then arcr.arcFrequenzaFrIn = CType(cboFrequenzaIn.Value, Integer)
                    If CType(cboProbabilitaIn.Value, Integer) <> arcr.arcProbabilitaPrIn Then arcr.arcProbabilitaPrIn = CType(cboProbabilitaIn.Value, Integer)
                    If CType(cboEvitabilitaIn.Value, Integer) <> arcr.arcEvitabilitaAvIn Then arcr.arcEvitabilitaAvIn = CType(cboEvitabilitaIn.Value, Integer)


                    If CType(cboGravitaOut.Value, Integer) <> arcr.arcGravitaSeOut Then arcr.arcGravitaSeOut = CType(cboGravitaOut.Value, Integer)
                    If CType(cboFrequenzaOut.Value, Integer) <> arcr.arcFrequenzaFrOut Then arcr.arcFrequenzaFrOut = CType(cboFrequenzaOut.Value, Integer)
                    If CType(cboProbabilitaOut.Value, Integer) <> arcr.arcProbabilitaPrOut Then arcr.arcProbabilitaPrOut = CType(cboProbabilitaOut.Value, Integer)
                    If CType(cboEvitabilitaOut.Value, Integer) <> arcr.arcEvitabilitaAvOut Then arcr.arcEvitabilitaAvOut = CType(cboEvitabilitaOut.Value, Integer)

                    ' Colours come from the fields refreshed by the CalcolaGraficoClasse call at
                    ' the top of this method.
                    If coloreIN <> arcr.arcClasseClColoreIn Then arcr.arcClasseClColoreIn = coloreIN
                    'qua (coloreout)
                    If coloreOUT <> arcr.arcClasseClColoreOut Then arcr.arcClasseClColoreOut = coloreOUT


                    ' These locals start at 0 and empty strings; when abilitatoSILPL is false they
                    ' stay so, which clears any SIL values already stored on the row.
                    Dim arcGravitaSeSil As Integer = 0
                    Dim arcFrequenzaFrSil As Integer = 0
                    Dim arcProbabilitaPrSil As Integer = 0
                    Dim arcEvitabilitaAvSil As Integer = 0
                    Dim arcClasseClSil As Integer = 0

                    Dim arcClasseClColoreSil As String = ""
                    Dim arcClasseClDescrizioneSil As String = ""

                    If abilitatoSILPL = True Then
                        arcGravitaSeSil = CType(cboGravitaIn.Value, Integer)
                        arcFrequenzaFrSil = CType(cboFrequenzaIn.Value, Integer)
                        arcProbabilitaPrSil = CType(cboProbabilitaIn.Value, Integer)
                        arcEvitabilitaAvSil = CType(cboEvitabilitaIn.Value, Integer)
                        Dim arcClasseClSilInt As Integer = 0
                        If txtClasseIn.Text <> "" Then
                            arcClasseClSilInt = Integer.Parse(txtClasseIn.Text)
                        Else
                            arcClasseClSilInt = 0
                        End If
                        arcClasseClSil = arcClasseClSilInt

                        arcClasseClColoreSil = coloreIN
                        arcClasseClDescrizioneSil = descrizioneSIL
                    End If

                    If arcGravitaSeSil <> arcr.arcGravitaSeSil Then arcr.arcGravitaSeSil = arcGravitaSeSil
                    If arcFrequenzaFrSil <> arcr.arcFrequenzaFrSil Then arcr.arcFrequenzaFrSil = arcFrequenzaFrSil
                    If arcProbabilitaPrSil <> arcr.arcProbabilitaPrSil Then arcr.arcProbabilitaPrSil = arcProbabilitaPrSil
                    If arcEvitabilitaAvSil <> arcr.arcEvitabilitaAvSil Then arcr.arcEvitabilitaAvSil = arcEvitabilitaAvSil
                    If arcClasseClSil <> arcr.arcClasseClSil Then arcr.arcClasseClSil = arcClasseClSil

                    If arcClasseClColoreSil <> arcr.arcClasseClColoreSil Then arcr.arcClasseClColoreSil = arcClasseClColoreSil
                    If arcClasseClDescrizioneSil <> arcr.arcClasseClDescrizioneSil Then arcr.arcClasseClDescrizioneSil = arcClasseClDescrizioneSil

                    ' PL locals follow the same rule: with abilitatoSILPL false they stay zero and
                    ' empty, and the stored PL values are overwritten with them.
                    Dim arcGravitaSePl As Integer = 0
                    Dim arcFrequenzaFrPl As Integer = 0
                    Dim arcProbabilitaPrPl As Integer = 0
                    Dim arcEvitabilitaAvPl As Integer = 0
                    Dim arcClasseClPl As Integer = 0

                    Dim arcClasseClColorePl As String = ""
                    Dim arcClasseClDescrizionePl As String = ""

                    If abilitatoSILPL = True Then
                        arcGravitaSePl = CType(cboGravitaIn.Value, Integer)
                        arcFrequenzaFrPl = CType(cboFrequenzaIn.Value, Integer)
                        arcProbabilitaPrPl = CType(cboProbabilitaIn.Value, Integer)
                        arcEvitabilitaAvPl = CType(cboEvitabilitaIn.Value, Integer)

                        Dim arcClasseClPlInt As Integer = 0
                        If txtClasseIn.Text <> "" Then
                            arcClasseClPlInt = Integer.Parse(txtClasseIn.Text)
                        Else
                            arcClasseClPlInt = 0
                        End If
                        arcClasseClPl = arcClasseClPlInt

                        arcClasseClColorePl = coloreIN
                        arcClasseClDescrizionePl = descrizionePL
                    End If

                    If arcGravitaSePl <> arcr.arcGravitaSePl Then arcr.arcGravitaSePl = arcGravitaSePl
                    If arcFrequenzaFrPl <> arcr.arcFrequenzaFrPl Then arcr.arcFrequenzaFrPl = arcFrequenzaFrPl
                    If arcProbabilitaPrPl <> arcr.arcProbabilitaPrPl Then arcr.arcProbabilitaPrPl = arcProbabilitaPrPl
                    If arcEvitabilitaAvPl <> arcr.arcEvitabilitaAvPl Then arcr.arcEvitabilitaAvPl = arcEvitabilitaAvPl
                    If arcClasseClPl <> arcr.arcClasseClPl Then arcr.arcClasseClPl = arcClasseClPl

                    If arcClasseClColorePl <> arcr.arcClasseClColorePl Then arcr.arcClasseClColorePl = arcClasseClColorePl
                    If arcClasseClDescrizionePl <> arcr.arcClasseClDescrizionePl Then arcr.arcClasseClDescrizionePl = arcClasseClDescrizionePl


                    ' Only null note columns are replaced, with an empty string and 0; notes that
                    ' already have values are left untouched.
                    If arcr.IsarcNoteNull() = True Then

                        arcr.arcNote = ""

                    End If
                    If arcr.IsarcNoteNumNull() = True Then

                        arcr.arcNoteNum = 0

                    End If

                End If
                'use the Dataadapter update() method 
                'to push in memory table schanges to db
                ClassMain.dlSalvataggio.daArCriticita.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita)
                ' Reached only when Update returns without throwing; if Update throws, the row
                ' keeps its pending changes and the catch below shows the error.
                ClassMain.dlSalvataggio.dsSalvataggio.ArCriticita.AcceptChanges()
            End If


            ' Runs only when every step above succeeded; any exception skips it and the form stays
            ' open.
            Me.Close()

        Catch ex As Exception
            ' Shows the full exception text, stack trace included, and leaves the form open so the
            ' user can retry.
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

End Class
