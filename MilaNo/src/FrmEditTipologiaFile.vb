''' <summary>
''' Lets the user choose a file type from three fixed labels. On load it shows the current
''' description from ClassMain. On OK it turns the chosen label into a one-letter code, passes it to
''' ClassMain.ImpostaTipologiaFile and closes. Each handler catches and ignores any error.
''' </summary>
Public Class FrmEditTipologiaFile
    ''' <summary>
    ''' Stays True until the first GotFocus of utcEditTipologiaFile, so focus is moved to
    ''' cboTipologia only once.
    ''' </summary>
    Dim flagprimofocus As Boolean = True

    Private Sub FrmEditTipologiaFile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            PopolaComboTipologia()


        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Try
            If ControllaDati() = 1 Then
                SalvaDati()
            End If

        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click


        Me.Close()

    End Sub

    Private Sub utcEditTipologiaFile_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditTipologiaFile.GotFocus
        Try
            If flagprimofocus = True Then
                flagprimofocus = False
                cboTipologia.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub


    Private Sub PopolaComboTipologia()
        Try
            cboTipologia.Items.Clear()
            cboTipologia.Items.Add("Macchina")
            cboTipologia.Items.Add("Gruppo")
            cboTipologia.Items.Add("Ciclo di vita")
            ' The stored description is shown as plain text, even when it matches none of the
            ' three items.
            cboTipologia.Text = ClassMain.RecuperaTipologiaFileDescrizione()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Ris becomes 1 unless an exception occurs, so every OK click reaches SalvaDati.
    ''' </summary>
    Private Function ControllaDati() As Integer
        Dim Ris As Integer = 0
        Dim ris1 As Integer = 0
        Try
            Ris = 1


        Catch ex As Exception
            Ris = 0
        End Try
        Return Ris
    End Function

    Private Sub SalvaDati()

        Try
            Dim sTipologia As String = ""
            ' Matching is by exact text, e.g. "Gruppo" gives "G". Any other text leaves sTipologia
            ' at its initial value, which is still saved.
            Select Case cboTipologia.Text
                Case Is = "Macchina"
                    sTipologia = "M"
                Case Is = "Gruppo"
                    sTipologia = "G"
                Case Is = "Ciclo di vita"
                    sTipologia = "C"
            End Select
            ClassMain.ImpostaTipologiaFile(sTipologia)
            ' Reached only after a successful save, so if ImpostaTipologiaFile throws, the form
            ' stays open.
            Close()

        Catch ex As Exception

        End Try
    End Sub


End Class
