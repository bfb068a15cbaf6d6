' Turns the risk factors chosen in the form's combos into a marked cell on a severity-by-class
' grid, and manages the life-phase, hazard and exposed-person inputs. The "in" and "out" paths
' each read three factor combos plus a gravity combo, sum the factors into a class value, write
' "I" or "O" on one label chosen by gravity row and class band, and leave the result in form-level
' fields (labelIN, coloreIN, descrizioneSIL, descrizionePL, labelOUT, coloreOUT). The
' exposed-person list is held as newline-separated text in testoPersoneEsposte;
' AggiungiPersoneEsposte appends to it through a modal dialog, then rebuilds the ListView from it.
Option Strict Off
Option Explicit On

Imports PMNLib.ClassUtility
Imports RpcPmn
Imports PMNLib.ClassLabel
Imports System.Text.RegularExpressions

Partial Public Class FrmEditArCriticita
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Works out the "in" class and marks its grid cell; it reads the four "in" combos, shows the
    ''' sum in txtClasseIn, and records the chosen cell name, colour, SIL and PL text in form fields
    ''' for other code to use.
    ''' </summary>
    Private Sub CalcolaGraficoClasseIn()

        ' Runs before any cell is marked. The branches below only assign fields and never clear
        ' them, so any clearing of old marks or of labelIN, coloreIN, descrizioneSIL and
        ' descrizionePL has to happen in this call.
        ResetGraficoClasseIn()

        Dim FrequenzaInValue As Int32 = 0
        Dim ProbabilitaInValue As Int32 = 0
        Dim EvitabilitaInValue As Int32 = 0
        Dim GravitaInValue As Int32 = 0
        Dim ClasseInValue As Int32 = 0

        ' There is no Try here, so if a combo Value cannot be converted to Integer, the exception
        ' goes back to the caller and nothing below runs.
        FrequenzaInValue = CType(cboFrequenzaIn.Value, Integer)

        ProbabilitaInValue = CType(cboProbabilitaIn.Value, Integer)

        EvitabilitaInValue = CType(cboEvitabilitaIn.Value, Integer)

        GravitaInValue = CType(cboGravitaIn.Value, Integer)

        ' Gravity is not part of the sum; it picks the grid row. With F=4, P=5, E=3 the class is
        ' 12, and with gravity 2 that lands in cell lbl2_1113.
        ClasseInValue = FrequenzaInValue + ProbabilitaInValue + EvitabilitaInValue

        ' The sum is shown even when it falls outside 3–15, which is the only range the cases
        ' below handle.
        txtClasseIn.Text = ClasseInValue.ToString

        ' Gravity 1 to 4 picks the row, and the class value picks one of five column bands: 3–4,
        ' 5–7, 8–10, 11–13 and 14–15. Gravity 0, any other gravity, or a class outside 3–15 marks
        ' no cell and leaves the fields as they were.
        Select Case GravitaInValue
            ' Gravity 0 is listed explicitly so that it deliberately does nothing.
            Case 0
            Case 1
                ' In row 1, classes 3–10 mark a cell but set no colour or SIL/PL. Yellow starts at
                ' 11 and orange at 14, the latest thresholds of any row.
                Select Case ClasseInValue
                    ' In these uncoloured cells only labelIN is updated, so coloreIN and the
                    ' descriptions keep whatever value they held before this call.
                    Case 3
                        in_lbl1_34.Text = "I"
                        labelIN = "lbl1_34"
                    Case 4
                        in_lbl1_34.Text = "I"
                        labelIN = "lbl1_34"
                    Case 5
                        in_lbl1_57.Text = "I"
                        labelIN = "lbl1_57"
                    Case 6
                        in_lbl1_57.Text = "I"
                        labelIN = "lbl1_57"
                    Case 7
                        in_lbl1_57.Text = "I"
                        labelIN = "lbl1_57"
                    Case 8
                        in_lbl1_810.Text = "I"
                        labelIN = "lbl1_810"
                    Case 9
                        in_lbl1_810.Text = "I"
                        labelIN = "lbl1_810"
                    Case 10
                        in_lbl1_810.Text = "I"
                        labelIN = "lbl1_810"
                    ' Every yellow cell in this method uses the same pair: SIL "+ MIS" and PL "a".
                    Case 11
                        in_lbl1_1113.Text = "I"
                        labelIN = "lbl1_1113"
                        coloreIN = "GIALLO"
                        descrizioneSIL = "+ MIS"
                        descrizionePL = "a"
                    Case 12
                        in_lbl1_1113.Text = "I"
                        labelIN = "lbl1_1113"
                        coloreIN = "GIALLO"
                        descrizioneSIL = "+ MIS"
                        descrizionePL = "a"
                    Case 13
                        in_lbl1_1113.Text = "I"
                        labelIN = "lbl1_1113"
                        coloreIN = "GIALLO"
                        descrizioneSIL = "+ MIS"
                        descrizionePL = "a"
                    ' In row 1 the top band gives SIL 1 with PL "b/c", the lowest orange level.
                    Case 14
                        in_lbl1_1415.Text = "I"
                        labelIN = "lbl1_1415"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 1"
                        descrizionePL = "b/c"
                    Case 15
                        in_lbl1_1415.Text = "I"
                        labelIN = "lbl1_1415"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 1"
                        descrizionePL = "b/c"
                End Select
            Case 2
                ' In row 2 each threshold moves one band lower than in row 1: yellow from 8,
                ' orange SIL 1 from 11, SIL 2 with PL "d" at 14–15.
                Select Case ClasseInValue
                    Case 3
                        in_lbl2_34.Text = "I"
                        labelIN = "lbl2_34"
                    Case 4
                        in_lbl2_34.Text = "I"
                        labelIN = "lbl2_34"
                    Case 5
                        in_lbl2_57.Text = "I"
                        labelIN = "lbl2_57"
                    Case 6
                        in_lbl2_57.Text = "I"
                        labelIN = "lbl2_57"
                    Case 7
                        in_lbl2_57.Text = "I"
                        labelIN = "lbl2_57"
                    ' This is the first yellow band in row 2 (8–10), where row 1 was still
                    ' uncoloured.
                    Case 8
                        in_lbl2_810.Text = "I"
                        labelIN = "lbl2_810"
                        coloreIN = "GIALLO"
                        descrizioneSIL = "+ MIS"
                        descrizionePL = "a"
                    Case 9
                        in_lbl2_810.Text = "I"
                        labelIN = "lbl2_810"
                        coloreIN = "GIALLO"
                        descrizioneSIL = "+ MIS"
                        descrizionePL = "a"
                    Case 10
                        in_lbl2_810.Text = "I"
                        labelIN = "lbl2_810"
                        coloreIN = "GIALLO"
                        descrizioneSIL = "+ MIS"
                        descrizionePL = "a"
                    ' Class 11–13 at gravity 2 gets the same orange SIL 1 "b/c" as class 14–15 at
                    ' gravity 1.
                    Case 11
                        in_lbl2_1113.Text = "I"
                        labelIN = "lbl2_1113"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 1"
                        descrizionePL = "b/c"
                    Case 12
                        in_lbl2_1113.Text = "I"
                        labelIN = "lbl2_1113"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 1"
                        descrizionePL = "b/c"
                    Case 13
                        in_lbl2_1113.Text = "I"
                        labelIN = "lbl2_1113"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 1"
                        descrizionePL = "b/c"
                    ' SIL 2 always goes with PL "d", in every row where it appears.
                    Case 14
                        in_lbl2_1415.Text = "I"
                        labelIN = "lbl2_1415"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    Case 15
                        in_lbl2_1415.Text = "I"
                        labelIN = "lbl2_1415"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                End Select
            Case 3
                ' In row 3 only class 3–4 stays uncoloured. Yellow covers 5–7, then SIL 1 for
                ' 8–10, SIL 2 for 11–13 and SIL 3 with PL "e" for 14–15.
                Select Case ClasseInValue
                    Case 3
                        in_lbl3_34.Text = "I"
                        labelIN = "lbl3_34"
                    Case 4
                        in_lbl3_34.Text = "I"
                        labelIN = "lbl3_34"
                    ' Example: F=2, P=2, E=1 gives 5; at gravity 3 that marks lbl3_57 yellow with
                    ' "+ MIS"/"a".
                    Case 5
                        in_lbl3_57.Text = "I"
                        labelIN = "lbl3_57"
                        coloreIN = "GIALLO"
                        descrizioneSIL = "+ MIS"
                        descrizionePL = "a"
                    Case 6
                        in_lbl3_57.Text = "I"
                        labelIN = "lbl3_57"
                        coloreIN = "GIALLO"
                        descrizioneSIL = "+ MIS"
                        descrizionePL = "a"
                    Case 7
                        in_lbl3_57.Text = "I"
                        labelIN = "lbl3_57"
                        coloreIN = "GIALLO"
                        descrizioneSIL = "+ MIS"
                        descrizionePL = "a"
                    Case 8
                        in_lbl3_810.Text = "I"
                        labelIN = "lbl3_810"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 1"
                        descrizionePL = "b/c"
                    Case 9
                        in_lbl3_810.Text = "I"
                        labelIN = "lbl3_810"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 1"
                        descrizionePL = "b/c"
                    Case 10
                        in_lbl3_810.Text = "I"
                        labelIN = "lbl3_810"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 1"
                        descrizionePL = "b/c"
                    ' Each step to a higher band in row 3 raises the SIL level by one.
                    Case 11
                        in_lbl3_1113.Text = "I"
                        labelIN = "lbl3_1113"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    Case 12
                        in_lbl3_1113.Text = "I"
                        labelIN = "lbl3_1113"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    Case 13
                        in_lbl3_1113.Text = "I"
                        labelIN = "lbl3_1113"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    ' SIL 3 with PL "e" is the highest level this method assigns.
                    Case 14
                        in_lbl3_1415.Text = "I"
                        labelIN = "lbl3_1415"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 3"
                        descrizionePL = "e"
                    Case 15
                        in_lbl3_1415.Text = "I"
                        labelIN = "lbl3_1415"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 3"
                        descrizionePL = "e"
                End Select
            Case 4
                ' At gravity 4 every class from 3 to 15 is orange. Classes 3–10 give SIL 2/"d" and
                ' classes 11–15 give SIL 3/"e", so no cell in this row is uncoloured.
                Select Case ClasseInValue
                    Case 3
                        in_lbl4_34.Text = "I"
                        labelIN = "lbl4_34"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    Case 4
                        in_lbl4_34.Text = "I"
                        labelIN = "lbl4_34"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    Case 5
                        in_lbl4_57.Text = "I"
                        labelIN = "lbl4_57"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    Case 6
                        in_lbl4_57.Text = "I"
                        labelIN = "lbl4_57"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    Case 7
                        in_lbl4_57.Text = "I"
                        labelIN = "lbl4_57"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    Case 8
                        in_lbl4_810.Text = "I"
                        labelIN = "lbl4_810"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    Case 9
                        in_lbl4_810.Text = "I"
                        labelIN = "lbl4_810"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    Case 10
                        in_lbl4_810.Text = "I"
                        labelIN = "lbl4_810"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 2"
                        descrizionePL = "d"
                    ' From 11 upward, row 4 matches the top band of row 3.
                    Case 11
                        in_lbl4_1113.Text = "I"
                        labelIN = "lbl4_1113"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 3"
                        descrizionePL = "e"
                    Case 12
                        in_lbl4_1113.Text = "I"
                        labelIN = "lbl4_1113"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 3"
                        descrizionePL = "e"
                    Case 13
                        in_lbl4_1113.Text = "I"
                        labelIN = "lbl4_1113"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 3"
                        descrizionePL = "e"
                    Case 14
                        in_lbl4_1415.Text = "I"
                        labelIN = "lbl4_1415"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 3"
                        descrizionePL = "e"
                    Case 15
                        in_lbl4_1415.Text = "I"
                        labelIN = "lbl4_1415"
                        coloreIN = "ARANCIO"
                        descrizioneSIL = "SIL 3"
                        descrizionePL = "e"
                End Select
        End Select


    End Sub

    ''' <summary>
    ''' Mirrors CalcolaGraficoClasseIn for the "out" combos, writing "O" and setting labelOUT and
    ''' coloreOUT. It sets no SIL or PL text, so descrizioneSIL and descrizionePL reflect only the
    ''' "in" result.
    ''' </summary>
    Private Sub CalcolaGraficoClasseOut()

        ' Called first, as on the "in" path; the branches below never clear labelOUT or coloreOUT
        ' themselves.
        ResetGraficoClasseOut()

        Dim FrequenzaOutValue As Int32 = 0
        Dim ProbabilitaOutValue As Int32 = 0
        Dim EvitabilitaOutValue As Int32 = 0
        Dim GravitaOutValue As Int32 = 0
        Dim ClasseOutValue As Int32 = 0

        ' The conversions are not in a Try either, so a combo value that cannot convert stops the
        ' method here.
        FrequenzaOutValue = CType(cboFrequenzaOut.Value, Integer)

        ProbabilitaOutValue = CType(cboProbabilitaOut.Value, Integer)

        EvitabilitaOutValue = CType(cboEvitabilitaOut.Value, Integer)

        GravitaOutValue = CType(cboGravitaOut.Value, Integer)

        ' Gravity is again left out of the sum and only picks the row; the valid range is still
        ' 3–15.
        ClasseOutValue = FrequenzaOutValue + ProbabilitaOutValue + EvitabilitaOutValue

        txtClasseOut.Text = ClasseOutValue.ToString

        ' The band and colour thresholds are the same as the "in" grid. Example: F=3, P=3, E=2
        ' gives 8, which at gravity 3 marks lbl3_810 orange.
        Select Case GravitaOutValue
            Case 0
            Case 1
                Select Case ClasseOutValue
                    Case 3
                        out_lbl1_34.Text = "O"
                        labelOUT = "lbl1_34"
                    Case 4
                        out_lbl1_34.Text = "O"
                        labelOUT = "lbl1_34"
                    Case 5
                        out_lbl1_57.Text = "O"
                        labelOUT = "lbl1_57"
                    Case 6
                        out_lbl1_57.Text = "O"
                        labelOUT = "lbl1_57"
                    Case 7
                        out_lbl1_57.Text = "O"
                        labelOUT = "lbl1_57"
                    Case 8
                        out_lbl1_810.Text = "O"
                        labelOUT = "lbl1_810"
                    Case 9
                        out_lbl1_810.Text = "O"
                        labelOUT = "lbl1_810"
                    Case 10
                        out_lbl1_810.Text = "O"
                        labelOUT = "lbl1_810"
                    ' Only coloreOUT is set here; the "in" path would also set the SIL and PL text
                    ' for the same cell.
                    Case 11
                        out_lbl1_1113.Text = "O"
                        labelOUT = "lbl1_1113"
                        coloreOUT = "GIALLO"
                    Case 12
                        out_lbl1_1113.Text = "O"
                        labelOUT = "lbl1_1113"
                        coloreOUT = "GIALLO"
                    Case 13
                        out_lbl1_1113.Text = "O"
                        labelOUT = "lbl1_1113"
                        coloreOUT = "GIALLO"
                    Case 14
                        out_lbl1_1415.Text = "O"
                        labelOUT = "lbl1_1415"
                        coloreOUT = "ARANCIO"
                    Case 15
                        out_lbl1_1415.Text = "O"
                        labelOUT = "lbl1_1415"
                        coloreOUT = "ARANCIO"
                End Select
            Case 2
                Select Case ClasseOutValue
                    Case 3
                        out_lbl2_34.Text = "O"
                        labelOUT = "lbl2_34"
                    Case 4
                        out_lbl2_34.Text = "O"
                        labelOUT = "lbl2_34"
                    Case 5
                        out_lbl2_57.Text = "O"
                        labelOUT = "lbl2_57"
                    Case 6
                        out_lbl2_57.Text = "O"
                        labelOUT = "lbl2_57"
                    Case 7
                        out_lbl2_57.Text = "O"
                        labelOUT = "lbl2_57"
                    ' Gravity 2 turns yellow from class 8, matching the "in" grid.
                    Case 8
                        out_lbl2_810.Text = "O"
                        labelOUT = "lbl2_810"
                        coloreOUT = "GIALLO"
                    Case 9
                        out_lbl2_810.Text = "O"
                        labelOUT = "lbl2_810"
                        coloreOUT = "GIALLO"
                    Case 10
                        out_lbl2_810.Text = "O"
                        labelOUT = "lbl2_810"
                        coloreOUT = "GIALLO"
                    Case 11
                        out_lbl2_1113.Text = "O"
                        labelOUT = "lbl2_1113"
                        coloreOUT = "ARANCIO"
                    Case 12
                        out_lbl2_1113.Text = "O"
                        labelOUT = "lbl2_1113"
                        coloreOUT = "ARANCIO"
                    Case 13
                        out_lbl2_1113.Text = "O"
                        labelOUT = "lbl2_1113"
                        coloreOUT = "ARANCIO"
                    Case 14
                        out_lbl2_1415.Text = "O"
                        labelOUT = "lbl2_1415"
                        coloreOUT = "ARANCIO"
                    Case 15
                        out_lbl2_1415.Text = "O"
                        labelOUT = "lbl2_1415"
                        coloreOUT = "ARANCIO"
                End Select
            Case 3
                Select Case ClasseOutValue
                    Case 3
                        out_lbl3_34.Text = "O"
                        labelOUT = "lbl3_34"
                    Case 4
                        out_lbl3_34.Text = "O"
                        labelOUT = "lbl3_34"
                    ' Gravity 3 is yellow for 5–7 and orange from 8.
                    Case 5
                        out_lbl3_57.Text = "O"
                        labelOUT = "lbl3_57"
                        coloreOUT = "GIALLO"
                    Case 6
                        out_lbl3_57.Text = "O"
                        labelOUT = "lbl3_57"
                        coloreOUT = "GIALLO"
                    Case 7
                        out_lbl3_57.Text = "O"
                        labelOUT = "lbl3_57"
                        coloreOUT = "GIALLO"
                    Case 8
                        out_lbl3_810.Text = "O"
                        labelOUT = "lbl3_810"
                        coloreOUT = "ARANCIO"
                    Case 9
                        out_lbl3_810.Text = "O"
                        labelOUT = "lbl3_810"
                        coloreOUT = "ARANCIO"
                    Case 10
                        out_lbl3_810.Text = "O"
                        labelOUT = "lbl3_810"
                        coloreOUT = "ARANCIO"
                    Case 11
                        out_lbl3_1113.Text = "O"
                        labelOUT = "lbl3_1113"
                        coloreOUT = "ARANCIO"
                    Case 12
                        out_lbl3_1113.Text = "O"
                        labelOUT = "lbl3_1113"
                        coloreOUT = "ARANCIO"
                    Case 13
                        out_lbl3_1113.Text = "O"
                        labelOUT = "lbl3_1113"
                        coloreOUT = "ARANCIO"
                    Case 14
                        out_lbl3_1415.Text = "O"
                        labelOUT = "lbl3_1415"
                        coloreOUT = "ARANCIO"
                    Case 15
                        out_lbl3_1415.Text = "O"
                        labelOUT = "lbl3_1415"
                        coloreOUT = "ARANCIO"
                End Select
            Case 4
                Select Case ClasseOutValue
                    ' Gravity 4 is orange for every class from 3 to 15.
                    Case 3
                        out_lbl4_34.Text = "O"
                        labelOUT = "lbl4_34"
                        coloreOUT = "ARANCIO"
                    Case 4
                        out_lbl4_34.Text = "O"
                        labelOUT = "lbl4_34"
                        coloreOUT = "ARANCIO"
                    Case 5
                        out_lbl4_57.Text = "O"
                        labelOUT = "lbl4_57"
                        coloreOUT = "ARANCIO"
                    Case 6
                        out_lbl4_57.Text = "O"
                        labelOUT = "lbl4_57"
                        coloreOUT = "ARANCIO"
                    Case 7
                        out_lbl4_57.Text = "O"
                        labelOUT = "lbl4_57"
                        coloreOUT = "ARANCIO"
                    Case 8
                        out_lbl4_810.Text = "O"
                        labelOUT = "lbl4_810"
                        coloreOUT = "ARANCIO"
                    Case 9
                        out_lbl4_810.Text = "O"
                        labelOUT = "lbl4_810"
                        coloreOUT = "ARANCIO"
                    Case 10
                        out_lbl4_810.Text = "O"
                        labelOUT = "lbl4_810"
                        coloreOUT = "ARANCIO"
                    Case 11
                        out_lbl4_1113.Text = "O"
                        labelOUT = "lbl4_1113"
                        coloreOUT = "ARANCIO"
                    Case 12
                        out_lbl4_1113.Text = "O"
                        labelOUT = "lbl4_1113"
                        coloreOUT = "ARANCIO"
                    Case 13
                        out_lbl4_1113.Text = "O"
                        labelOUT = "lbl4_1113"
                        coloreOUT = "ARANCIO"
                    Case 14
                        out_lbl4_1415.Text = "O"
                        labelOUT = "lbl4_1415"
                        coloreOUT = "ARANCIO"
                    Case 15
                        out_lbl4_1415.Text = "O"
                        labelOUT = "lbl4_1415"
                        coloreOUT = "ARANCIO"
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds the life-phase combo from a fixed list and selects the given text. Any exception is
    ''' caught and ignored, which can leave the combo partly filled.
    ''' </summary>
    Private Sub PopolaComboFasiDiVita(ByVal testo As String)

        Try
            'popolo le fasi di vita
            cboFasiDiVita.Items.Clear()
            ' These eight entries are always re-added in this order after the Clear, so earlier
            ' custom entries do not pile up.
            cboFasiDiVita.Items.Add("Assemblaggio")
            cboFasiDiVita.Items.Add("Movimentazione/Trasporto")
            cboFasiDiVita.Items.Add("Installazione")
            cboFasiDiVita.Items.Add("Produzione")
            cboFasiDiVita.Items.Add("Manutenzione")
            cboFasiDiVita.Items.Add("Setup")
            cboFasiDiVita.Items.Add("Lavaggio")
            cboFasiDiVita.Items.Add("Demolizione")

            ' A saved value that is not in the fixed list is added as an extra last item, so a
            ' free-text phase still shows as a choice. The VB "And" evaluates every comparison; a
            ' Nothing testo compares equal to "" and is skipped.
            If testo <> "" And testo <> "Assemblaggio" And testo <> "Movimentazione/Trasporto" And testo <> "Installazione" And testo <> "Produzione" And testo <> "Manutenzione" And testo <> "Setup" And testo <> "Lavaggio" And testo <> "Demolizione" Then
                cboFasiDiVita.Items.Add(testo)
            End If


            ' A non-empty testo becomes the combo text; an empty one clears the displayed text.
            If testo <> "" Then
                cboFasiDiVita.Text = testo
            Else
                cboFasiDiVita.Text = ""
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as PopolaComboFasiDiVita, applied to the hazard combo with its ten fixed
    ''' entries.
    ''' </summary>
    Private Sub PopolaComboPericolo(ByVal testo As String)

        Try
            'popolo i pericoli
            cboPericolo.Items.Clear()
            cboPericolo.Items.Add("Meccanico")
            cboPericolo.Items.Add("Elettrico")
            cboPericolo.Items.Add("Termico")
            cboPericolo.Items.Add("Rumore")
            cboPericolo.Items.Add("Vibrazioni")
            cboPericolo.Items.Add("Radiazioni")
            cboPericolo.Items.Add("Materiali/Sostanze")
            cboPericolo.Items.Add("Ergonomia")
            cboPericolo.Items.Add("Ambientale")
            cboPericolo.Items.Add("Combinazione di tutti i pericoli")

            ' Only a non-empty value that is not one of the ten fixed hazards is added as an extra
            ' item.
            If testo <> "" And testo <> "Meccanico" And testo <> "Elettrico" And testo <> "Termico" And testo <> "Rumore" And testo <> "Vibrazioni" And testo <> "Radiazioni" And testo <> "Materiali/Sostanze" And testo <> "Ergonomia" And testo <> "Ambientale" And testo <> "Combinazione di tutti i pericoli" Then
                cboPericolo.Items.Add(testo)
            End If

            ' Sets the shown text to the saved value, or to "" when there is none.
            If testo <> "" Then
                cboPericolo.Text = testo
            Else
                cboPericolo.Text = ""
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the single-column exposed-person ListView from newline-separated text, adding one
    ''' row per line. Exceptions are swallowed, so a failure leaves the list in whatever state it
    ''' reached.
    ''' </summary>
    Private Sub PopolaLsvPersoneEsposte(ByVal testo As String)

        Try
            Dim myLen As Int32
            ' With empty text the list gets only its column header and no rows, so an empty string
            ' does not produce one blank row.
            If testo = "" Then
                'Non c'è testo
                lsvPersoneEsposte.Clear()
                ' ListView.Clear removes the columns as well as the items, so the column has to be
                ' added again on both branches.
                myLen = lsvPersoneEsposte.Width - 22
                ' "/" is floating-point division, so the width works out to myLen. A 322-pixel
                ' list gives myLen 300, 300/100*100 = 300, which CType rounds to the Integer 300.
                lsvPersoneEsposte.Columns.Add("P.e.", CType((myLen / 100 * 100), Integer), HorizontalAlignment.Left)
            Else
                Dim massageArray() As String
                ' Environment.NewLine is used as the regex pattern; it matches the same separator
                ' AggiungiPersoneEsposte inserts. Consecutive or trailing separators produce empty
                ' strings in the array.
                massageArray = Regex.Split(testo, Environment.NewLine)
                'Ripopolo il ListView delle persone esposte
                lsvPersoneEsposte.Clear()
                myLen = lsvPersoneEsposte.Width - 22
                lsvPersoneEsposte.Columns.Add("P.e.", CType((myLen / 100 * 100), Integer), HorizontalAlignment.Left)
                Dim xx As Integer
                ' Each split piece, including any empty one, becomes its own row, in the order it
                ' appears in the text.
                For xx = 0 To massageArray.Length - 1
                    Dim lvItem As ListViewItem = New ListViewItem(massageArray(xx))
                    lsvPersoneEsposte.Items.Add(lvItem)
                Next
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the exposed-person dialog, appends whatever it returns to testoPersoneEsposte, and
    ''' refreshes the list. The dialog passes its value back through the shared
    ''' ClassMain.AppStato.personaEsposta rather than through a return value.
    ''' </summary>
    Private Sub AggiungiPersoneEsposte()

        Try
            ' Clearing the shared value before the dialog opens means that if the dialog leaves it
            ' untouched, nothing is appended, instead of a value left over from an earlier use.
            ClassMain.AppStato.personaEsposta = ""
            Dim FrmEditPersoneEsposte As New FrmEditPersoneEsposte
            ' ShowDialog blocks until the dialog closes, so personaEsposta is read only after the
            ' user has finished.
            FrmEditPersoneEsposte.ShowDialog()
            FrmEditPersoneEsposte.Dispose()

            ' An empty result leaves both the text and the ListView unchanged.
            If ClassMain.AppStato.personaEsposta <> "" Then

                ' The first entry is stored without a separator, so the text never starts with a
                ' newline and the split gives no blank first row.
                If testoPersoneEsposte = "" Then
                    testoPersoneEsposte = ClassMain.AppStato.personaEsposta
                Else
                    ' Later entries are joined with Environment.NewLine, the same separator
                    ' PopolaLsvPersoneEsposte splits on. For example, "A" followed by "B" gives
                    ' two rows.
                    testoPersoneEsposte = testoPersoneEsposte + Environment.NewLine + ClassMain.AppStato.personaEsposta
                End If

                ' The whole ListView is rebuilt from the full text, not just the new entry.
                PopolaLsvPersoneEsposte(testoPersoneEsposte)

            End If

        Catch ex As Exception

        End Try

    End Sub


End Class
