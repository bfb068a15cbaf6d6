' Builds the regulatory-framework section of a print document by pulling text templates from the
' module's Variabili table and appending them to the form's shared sb buffer. Each function looks
' up the template stored under its own name, passes it through PuliziaImpostazioneXML with the
' current print font, and appends the result. The header and tail functions append their template
' unchanged. The row functions also fill placeholders from one saved directive, provision or norm
' row. Output order in sb follows call order, and every function returns an empty string on
' success or a generic Italian error message on failure.
Imports System.Text
Imports PMNlib.ClsModulo
Imports PMNlib.ClsGestioneVersioni
Imports ClassModuli
Imports Infragistics.Win.UltraWinGrid
Imports PMNLIBRARY.ClsConst
Imports PMNLIBRARY.clsInterop
Imports PMNlib.ClsDataLayer.DSSalvataggio
Imports MilaNo.ClassMain
Imports PMNLIBRARY
Imports Infragistics.Win.UltraWinTabControl


Partial Public Class FrmStampa
    Inherits System.Windows.Forms.Form

#Region "Stampa Quadro Normativo"

    ''' <summary>
    ''' Appends the opening template of the whole regulatory-framework section. An empty return
    ''' means the text was appended; any other value is the message to show.
    ''' </summary>
    Private Function XBAC_QuadroNormativoTesta() As String
        Dim strMSG As String = ""
        Try
            Dim nome As String = "XBAC_QuadroNormativoTesta"
            Dim row As XModulo.VariabiliRow
            Dim strAppo As String = ""
            ' FindByvarVariabile returns Nothing when no row has exactly this key, so the literal
            ' in nome must match the stored variable name character for character.
            row = dlModulo.dsModulo.Variabili.FindByvarVariabile(nome)
            If Not row Is Nothing Then
                strAppo = PuliziaImpostazioneXML(row.varValore, statoStampa.staFontStampa)
                ' Appends straight to the shared buffer rather than returning the text, so the
                ' caller only gets the status string back.
                sb.Append(strAppo)
            Else
                'Variabili non trovate
                strMSG = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            ' Any exception during lookup or cleanup is turned into the same message as a missing
            ' template, so the caller cannot tell the two cases apart and nothing is appended.
            strMSG = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return (strMSG)
    End Function

    ''' <summary>
    ''' Appends the header template that comes before the directive rows.
    ''' </summary>
    Private Function XBAC_DirettiveTesta() As String
        Dim strMSG As String = ""
        Try
            Dim nome As String = "XBAC_DirettiveTesta"
            Dim row As XModulo.VariabiliRow
            Dim strAppo As String = ""
            row = dlModulo.dsModulo.Variabili.FindByvarVariabile(nome)
            If Not row Is Nothing Then
                strAppo = PuliziaImpostazioneXML(row.varValore, statoStampa.staFontStampa)
                sb.Append(strAppo)
            Else
                'Variabili non trovate
                strMSG = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            strMSG = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return (strMSG)
    End Function

    ''' <summary>
    ''' Appends one directive entry built from the XBAC_DirettiveRighe template, with the
    ''' directive's reference and title filled in.
    ''' </summary>
    Private Function XBAC_DirettiveRighe(ByRef dr As XSalvataggio.DirettiveRow, ByVal numero As Integer) As String
        Dim strMSG As String = ""
        Try
            Dim nome As String = "XBAC_DirettiveRighe"
            Dim row As XModulo.VariabiliRow
            Dim strAppo As String = ""
            row = dlModulo.dsModulo.Variabili.FindByvarVariabile(nome)
            If Not row Is Nothing Then
                strAppo = PuliziaImpostazioneXML(row.varValore, statoStampa.staFontStampa)
                Dim strRif As String = ""
                Dim strDir As String = ""
                ' With no row, the placeholders are still replaced, using empty strings. This
                ' keeps literal #QN...# tokens out of the printed document.
                If Not dr Is Nothing Then
                    strRif = dr.dirRiferimento
                    strDir = dr.dirTitolo
                End If
                ' Replace substitutes every occurrence, and a template without the token is left
                ' unchanged. For example, dirRiferimento "A" puts ParagrafoXMLGiustificato("A")
                ' wherever #QNRIF# appears. The steps run in sequence, so a reference value that
                ' itself contains #QNTIT# would be replaced again by the next line.
                strAppo = strAppo.Replace("#QNRIF#", ParagrafoXMLGiustificato(strRif))
                strAppo = strAppo.Replace("#QNTIT#", ParagrafoXMLGiustificato(strDir))
                sb.Append(strAppo)
            Else
                'Variabili non trovate
                strMSG = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            strMSG = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return (strMSG)
    End Function

    ''' <summary>
    ''' Appends the template that closes the directives block. It needs the same font setting as the
    ''' header and rows so the block prints consistently.
    ''' </summary>
    Private Function XBAC_DirettiveCoda() As String
        Dim strMSG As String = ""
        Try
            Dim nome As String = "XBAC_DirettiveCoda"
            Dim row As XModulo.VariabiliRow
            Dim strAppo As String = ""
            row = dlModulo.dsModulo.Variabili.FindByvarVariabile(nome)
            If Not row Is Nothing Then
                strAppo = PuliziaImpostazioneXML(row.varValore, statoStampa.staFontStampa)
                sb.Append(strAppo)
            Else
                'Variabili non trovate
                strMSG = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            strMSG = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return (strMSG)
    End Function

    ''' <summary>
    ''' Appends the header template that comes before the provision rows.
    ''' </summary>
    Private Function XBAC_DisposizioniTesta() As String
        Dim strMSG As String = ""
        Try
            Dim nome As String = "XBAC_DisposizioniTesta"
            Dim row As XModulo.VariabiliRow
            Dim strAppo As String = ""
            row = dlModulo.dsModulo.Variabili.FindByvarVariabile(nome)
            If Not row Is Nothing Then
                strAppo = PuliziaImpostazioneXML(row.varValore, statoStampa.staFontStampa)
                sb.Append(strAppo)
            Else
                'Variabili non trovate
                strMSG = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            strMSG = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return (strMSG)
    End Function

    ''' <summary>
    ''' Appends one provision entry built from the XBAC_DisposizioniRighe template. It fills #QNRIF#
    ''' and #QNTIT# from disRiferimento and disTitolo in the same way as the directive rows.
    ''' </summary>
    Private Function XBAC_DisposizioniRighe(ByRef dr As XSalvataggio.DisposizioniRow, ByVal numero As Integer) As String
        Dim strMSG As String = ""
        Try
            Dim nome As String = "XBAC_DisposizioniRighe"
            Dim row As XModulo.VariabiliRow
            Dim strAppo As String = ""
            row = dlModulo.dsModulo.Variabili.FindByvarVariabile(nome)
            If Not row Is Nothing Then
                strAppo = PuliziaImpostazioneXML(row.varValore, statoStampa.staFontStampa)
                Dim strRif As String = ""
                Dim strDic As String = ""
                ' A missing row leaves both values empty, so the placeholders become empty
                ' justified paragraphs instead of staying in the text.
                If Not dr Is Nothing Then
                    strRif = dr.disRiferimento
                    strDic = dr.disTitolo
                End If
                strAppo = strAppo.Replace("#QNRIF#", ParagrafoXMLGiustificato(strRif))
                strAppo = strAppo.Replace("#QNTIT#", ParagrafoXMLGiustificato(strDic))
                sb.Append(strAppo)
            Else
                'Variabili non trovate
                strMSG = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            strMSG = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return (strMSG)
    End Function

    ''' <summary>
    ''' Appends the template that closes the provisions block.
    ''' </summary>
    Private Function XBAC_DisposizioniCoda() As String
        Dim strMSG As String = ""
        Try
            Dim nome As String = "XBAC_DisposizioniCoda"
            Dim row As XModulo.VariabiliRow
            Dim strAppo As String = ""
            row = dlModulo.dsModulo.Variabili.FindByvarVariabile(nome)
            If Not row Is Nothing Then
                strAppo = PuliziaImpostazioneXML(row.varValore, statoStampa.staFontStampa)
                sb.Append(strAppo)
            Else
                'Variabili non trovate
                strMSG = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            strMSG = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return (strMSG)
    End Function

    ''' <summary>
    ''' Appends the header template that comes before the norm rows.
    ''' </summary>
    Private Function XBAC_NormeTesta() As String
        Dim strMSG As String = ""
        Try
            Dim nome As String = "XBAC_NormeTesta"
            Dim row As XModulo.VariabiliRow
            Dim strAppo As String = ""
            row = dlModulo.dsModulo.Variabili.FindByvarVariabile(nome)
            If Not row Is Nothing Then
                strAppo = PuliziaImpostazioneXML(row.varValore, statoStampa.staFontStampa)
                sb.Append(strAppo)
            Else
                'Variabili non trovate
                strMSG = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            strMSG = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return (strMSG)

    End Function

    ''' <summary>
    ''' Appends one norm entry from the XBAC_NormeRighe template. Norms carry a third field, the
    ''' type, which fills the extra #QNTIP# placeholder.
    ''' </summary>
    Private Function XBAC_NormeRighe(ByRef dr As XSalvataggio.NormeRow, ByVal numero As Integer) As String
        Dim strMSG As String = ""
        Try
            Dim nome As String = "XBAC_NormeRighe"
            Dim row As XModulo.VariabiliRow
            Dim strAppo As String = ""
            row = dlModulo.dsModulo.Variabili.FindByvarVariabile(nome)
            If Not row Is Nothing Then
                strAppo = PuliziaImpostazioneXML(row.varValore, statoStampa.staFontStampa)
                Dim strRif As String = ""
                Dim strTit As String = ""
                Dim strTipo As String = ""
                ' All three values stay empty when no row is passed, so all three tokens are still
                ' cleared from the template.
                If Not dr Is Nothing Then
                    strRif = dr.norRiferimento
                    strTit = dr.norTitolo
                    strTipo = dr.norTipo
                End If
                ' Replacement order is reference, then title, then type. Text inserted earlier
                ' that contains a later token is substituted again, and a template lacking #QNTIP#
                ' simply ignores the type.
                strAppo = strAppo.Replace("#QNRIF#", ParagrafoXMLGiustificato(strRif))
                strAppo = strAppo.Replace("#QNTIT#", ParagrafoXMLGiustificato(strTit))
                strAppo = strAppo.Replace("#QNTIP#", ParagrafoXMLGiustificato(strTipo))
                sb.Append(strAppo)
            Else
                'Variabili non trovate
                strMSG = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            strMSG = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return (strMSG)
    End Function

    ''' <summary>
    ''' Appends the template that closes the norms block.
    ''' </summary>
    Private Function XBAC_NormeCoda() As String
        Dim strMSG As String = ""
        Try
            Dim nome As String = "XBAC_NormeCoda"
            Dim row As XModulo.VariabiliRow
            Dim strAppo As String = ""
            row = dlModulo.dsModulo.Variabili.FindByvarVariabile(nome)
            If Not row Is Nothing Then
                strAppo = PuliziaImpostazioneXML(row.varValore, statoStampa.staFontStampa)
                sb.Append(strAppo)
            Else
                'Variabili non trovate
                strMSG = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            strMSG = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return (strMSG)
    End Function

    ''' <summary>
    ''' Appends the closing template of the whole regulatory-framework section, matching the opening
    ''' one appended by XBAC_QuadroNormativoTesta.
    ''' </summary>
    Private Function XBAC_QuadroNormativoCoda() As String
        Dim strMSG As String = ""
        Try
            Dim nome As String = "XBAC_QuadroNormativoCoda"
            Dim row As XModulo.VariabiliRow
            Dim strAppo As String = ""
            row = dlModulo.dsModulo.Variabili.FindByvarVariabile(nome)
            If Not row Is Nothing Then
                strAppo = PuliziaImpostazioneXML(row.varValore, statoStampa.staFontStampa)
                sb.Append(strAppo)
            Else
                'Variabili non trovate
                strMSG = "Si è verificato un errore interno durante il processo di stampa"
            End If
        Catch ex As Exception
            ' A failure here leaves the section without its closing text in sb, while everything
            ' appended before it remains in the buffer.
            strMSG = "Si è verificato un errore interno durante il processo di stampa"
        End Try
        Return (strMSG)
    End Function

#End Region

End Class
