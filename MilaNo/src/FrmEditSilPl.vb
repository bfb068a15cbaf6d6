''' <summary>
''' Bolds one pair of labels on this form, chosen by the key stored in
''' ClassMain.AppStato.silpllabelIN. Loading the form calls EvidenziaSILPL, which compares that key
''' against twenty names and gives the matching in_ and out_ label pair a bold font. The key has to
''' be set before the form loads, because it is read only at that moment. The cancel button just
''' closes the form.
''' </summary>
Public Class FrmEditSilPl

    ''' <summary>
    ''' Any error raised while highlighting is caught and dropped here, so the form still opens,
    ''' with no label bolded.
    ''' </summary>
    Private Sub FrmEditSilPl_Load(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            EvidenziaSILPL()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Closing is the only thing this button does, and any error from Close is caught and dropped.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub EvidenziaSILPL()
        Try

            ' The bold font takes its face and size from in_lbl1_34 whichever key is chosen. One
            ' Font object is shared by both labels of the pair.
            Dim myFont As New Font(in_lbl1_34.Font.Name, in_lbl1_34.Font.Size, FontStyle.Bold)

            ' For example, "lbl2_57" bolds in_lbl2_57 and out_lbl2_57. A key that matches none of
            ' the twenty cases leaves every label unchanged.
            Select Case ClassMain.AppStato.silpllabelIN

                Case "lbl1_34"
                    in_lbl1_34.Font = myFont
                    out_lbl1_34.Font = myFont

                Case "lbl1_57"
                    in_lbl1_57.Font = myFont
                    out_lbl1_57.Font = myFont

                Case "lbl1_810"
                    in_lbl1_810.Font = myFont
                    out_lbl1_810.Font = myFont

                Case "lbl1_1113"
                    in_lbl1_1113.Font = myFont
                    out_lbl1_1113.Font = myFont

                Case "lbl1_1415"
                    in_lbl1_1415.Font = myFont
                    out_lbl1_1415.Font = myFont

                Case "lbl2_34"
                    in_lbl2_34.Font = myFont
                    out_lbl2_34.Font = myFont

                Case "lbl2_57"
                    in_lbl2_57.Font = myFont
                    out_lbl2_57.Font = myFont

                Case "lbl2_810"
                    in_lbl2_810.Font = myFont
                    out_lbl2_810.Font = myFont

                Case "lbl2_1113"
                    in_lbl2_1113.Font = myFont
                    out_lbl2_1113.Font = myFont

                Case "lbl2_1415"
                    in_lbl2_1415.Font = myFont
                    out_lbl2_1415.Font = myFont

                Case "lbl3_34"
                    in_lbl3_34.Font = myFont
                    out_lbl3_34.Font = myFont

                Case "lbl3_57"
                    in_lbl3_57.Font = myFont
                    out_lbl3_57.Font = myFont

                Case "lbl3_810"
                    in_lbl3_810.Font = myFont
                    out_lbl3_810.Font = myFont

                Case "lbl3_1113"
                    in_lbl3_1113.Font = myFont
                    out_lbl3_1113.Font = myFont

                Case "lbl3_1415"
                    in_lbl3_1415.Font = myFont
                    out_lbl3_1415.Font = myFont

                Case "lbl4_34"
                    in_lbl4_34.Font = myFont
                    out_lbl4_34.Font = myFont

                Case "lbl4_57"
                    in_lbl4_57.Font = myFont
                    out_lbl4_57.Font = myFont

                Case "lbl4_810"
                    in_lbl4_810.Font = myFont
                    out_lbl4_810.Font = myFont

                Case "lbl4_1113"
                    in_lbl4_1113.Font = myFont
                    out_lbl4_1113.Font = myFont

                Case "lbl4_1415"
                    in_lbl4_1415.Font = myFont
                    out_lbl4_1415.Font = myFont

            End Select

        Catch ex As Exception

        End Try
    End Sub


End Class
