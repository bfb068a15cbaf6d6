' Shows a read-only index of the evaluation hierarchy in two trees, one for risk analysis and one
' for the technical file, both built from ClassMain.IndiceElementi when the form loads. Each
' element of type "REV" becomes a top-level node in both trees, and each following "COM" element
' becomes a child of the most recent revision. The node text and left icons come from numeric
' state and result codes. Expand and collapse act only on the tree of the selected tab. Going to
' an element stores the selected node's key in ClassMain.AppStato and closes the form.
Option Strict Off
Option Explicit On
Public Class FrmIndiceValutazione
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ImageList.AddStrip cuts the strip by the list's image width, so a 96-pixel strip at a
    ''' 16-pixel width gives six images. The lookups in PopolaTreeview rely on indices 0 to 5
    ''' existing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Blank placeholder images for the state icons that the index tree uses (0-5).
        Me.ImageListStatoRisultato.Images.AddStrip(New System.Drawing.Bitmap(96, 16))
    End Sub

    ''' <summary>
    ''' Size and position come from the ClassMain preference helpers, bounded by the form's minimum
    ''' and maximum sizes. The trees are filled only after this, so they are built once per form
    ''' instance.
    ''' </summary>
    Private Sub FrmIndiceValutazione_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Impostazione delle dimensioni del Form
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 600)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 200)
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        PopolaTreeview()

    End Sub


    ''' <summary>
    ''' Each element is turned into two separate node objects, one per tree, because a node can
    ''' belong to only one tree. Any exception ends the loop early, and the trees keep whatever
    ''' nodes were already added.
    ''' </summary>
    Private Sub PopolaTreeview()

        Try

            ' Lettura gerarchia complessiva
            Dim mioElementoNode, mioElementoNodeFT As Infragistics.Win.UltraWinTree.UltraTreeNode
            ' These hold the latest revision nodes across loop iterations, so components depend on
            ' list order: a "COM" entry goes under the closest "REV" entry before it.
            Dim m_NodeRev, m_NodeRevFT As Infragistics.Win.UltraWinTree.UltraTreeNode

            ' Elements are read in list order, and the cast assumes every entry is a
            ' ClassMain.StrIndiceElementi.
            For x As Integer = 0 To ClassMain.IndiceElementi.Count - 1
                Dim mioElemento As ClassMain.StrIndiceElementi = CType(ClassMain.IndiceElementi(x), ClassMain.StrIndiceElementi)

                ' Se revisione...
                If mioElemento.tipoElemento = "REV" Then

                    m_NodeRev = New Infragistics.Win.UltraWinTree.UltraTreeNode
                    m_NodeRev.Key = mioElemento.codificaElemento
                    m_NodeRev.Text = mioElemento.descrizioneElemento
                    m_NodeRev.Expanded = True

                    ' The state code adds one suffix and icon: 0, 1 and 2 map to images 0 to 2.
                    ' Any other value adds nothing. For example, reqArStato 1 with reqArRisultato
                    ' 2 gives "description (Valutato) (Conforme)" with images 1 and 4 side by
                    ' side.
                    Select Case mioElemento.reqArStato
                        Case 0
                            m_NodeRev.Text &= " (Da Valutare)"
                            m_NodeRev.LeftImages.Add(Me.ImageListStatoRisultato.Images(0))
                        Case 1
                            m_NodeRev.Text &= " (Valutato)"
                            m_NodeRev.LeftImages.Add(Me.ImageListStatoRisultato.Images(1))
                        Case 2
                            m_NodeRev.Text &= " (Da Completare)"
                            m_NodeRev.LeftImages.Add(Me.ImageListStatoRisultato.Images(2))
                    End Select
                    ' The result code adds a second suffix and icon. Here 1, 2 and 3 map to images
                    ' 3, 4 and 5, and 0 or any other code adds nothing.
                    Select Case mioElemento.reqArRisultato
                        Case 1
                            m_NodeRev.Text &= " (Non Applicabile)"
                            m_NodeRev.LeftImages.Add(Me.ImageListStatoRisultato.Images(3))
                        Case 2
                            m_NodeRev.Text &= " (Conforme)"
                            m_NodeRev.LeftImages.Add(Me.ImageListStatoRisultato.Images(4))
                        Case 3
                            m_NodeRev.Text &= " (Non Conforme)"
                            m_NodeRev.LeftImages.Add(Me.ImageListStatoRisultato.Images(5))
                    End Select

                    ' Aggiunta REVISIONE a Report Analisi dei Rischi
                    trvAnalisideiRischi.Nodes.Add(m_NodeRev)

                    ' Same key and description as the risk-analysis node, but the technical-file
                    ' tree uses the reqFt codes, which can differ from the reqAr ones.
                    m_NodeRevFT = New Infragistics.Win.UltraWinTree.UltraTreeNode
                    m_NodeRevFT.Key = mioElemento.codificaElemento
                    m_NodeRevFT.Text = mioElemento.descrizioneElemento
                    m_NodeRevFT.Expanded = True

                    Select Case mioElemento.reqFtStato
                        Case 0
                            m_NodeRevFT.Text &= " (Da Valutare)"
                            m_NodeRevFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(0))
                        Case 1
                            m_NodeRevFT.Text &= " (Valutato)"
                            m_NodeRevFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(1))
                        Case 2
                            m_NodeRevFT.Text &= " (Da Completare)"
                            m_NodeRevFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(2))
                    End Select
                    ' Technical-file results also accept code 4. It gets its own text but shares
                    ' image 4 with code 2.
                    Select Case mioElemento.reqFtRisultato
                        Case 1
                            m_NodeRevFT.Text &= " (Non Applicabile)"
                            m_NodeRevFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(3))
                        Case 2
                            m_NodeRevFT.Text &= " (Conforme)"
                            m_NodeRevFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(4))
                        Case 3
                            m_NodeRevFT.Text &= " (Non Conforme)"
                            m_NodeRevFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(5))
                        ' With code 4, the node shows the "(Applicabile)" text with the same icon
                        ' as "(Conforme)".
                        Case 4
                            m_NodeRevFT.Text &= " (Applicabile)"
                            m_NodeRevFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(4))
                    End Select

                    ' Aggiunta REVISIONE a Report Fascicolo Tecnico
                    trvFascicoloTecnico.Nodes.Add(m_NodeRevFT)

                End If

                ' A component builds its risk-analysis node from arrStato/arrRisultato and its
                ' technical-file node from ftrStato/ftrRisultato. The mapping is the same as for
                ' revisions.
                If mioElemento.tipoElemento = "COM" Then

                    ' Aggiunta COMPONENTE a Report Analisi Dei Rischi
                    mioElementoNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
                    mioElementoNode.Key = mioElemento.codificaElemento
                    mioElementoNode.Text = mioElemento.descrizioneElemento
                    mioElementoNode.Expanded = True

                    Select Case mioElemento.arrStato
                        Case 0
                            mioElementoNode.Text &= " (Da Valutare)"
                            mioElementoNode.LeftImages.Add(Me.ImageListStatoRisultato.Images(0))
                        Case 1
                            mioElementoNode.Text &= " (Valutato)"
                            mioElementoNode.LeftImages.Add(Me.ImageListStatoRisultato.Images(1))
                        Case 2
                            mioElementoNode.Text &= " (Da Completare)"
                            mioElementoNode.LeftImages.Add(Me.ImageListStatoRisultato.Images(2))
                    End Select
                    Select Case mioElemento.arrRisultato
                        Case 1
                            mioElementoNode.Text &= " (Non Applicabile)"
                            mioElementoNode.LeftImages.Add(Me.ImageListStatoRisultato.Images(3))
                        Case 2
                            mioElementoNode.Text &= " (Conforme)"
                            mioElementoNode.LeftImages.Add(Me.ImageListStatoRisultato.Images(4))
                        Case 3
                            mioElementoNode.Text &= " (Non Conforme)"
                            mioElementoNode.LeftImages.Add(Me.ImageListStatoRisultato.Images(5))
                    End Select

                    ' The parent is found by looking up the current revision's key among the
                    ' top-level nodes of this tree. The revision must therefore already have been
                    ' added.
                    trvAnalisideiRischi.Nodes(m_NodeRev.Key).Nodes.Add(mioElementoNode)

                    ' Aggiunta COMPONENTE a Report Fascicolo Tecnico
                    mioElementoNodeFT = New Infragistics.Win.UltraWinTree.UltraTreeNode
                    mioElementoNodeFT.Key = mioElemento.codificaElemento
                    mioElementoNodeFT.Text = mioElemento.descrizioneElemento
                    mioElementoNodeFT.Expanded = True

                    Select Case mioElemento.ftrStato
                        Case 0
                            mioElementoNodeFT.Text &= " (Da Valutare)"
                            mioElementoNodeFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(0))
                        Case 1
                            mioElementoNodeFT.Text &= " (Valutato)"
                            mioElementoNodeFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(1))
                        Case 2
                            mioElementoNodeFT.Text &= " (Da Completare)"
                            mioElementoNodeFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(2))
                    End Select
                    Select Case mioElemento.ftrRisultato
                        Case 1
                            mioElementoNodeFT.Text &= " (Non Applicabile)"
                            mioElementoNodeFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(3))
                        Case 2
                            mioElementoNodeFT.Text &= " (Conforme)"
                            mioElementoNodeFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(4))
                        Case 3
                            mioElementoNodeFT.Text &= " (Non Conforme)"
                            mioElementoNodeFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(5))
                        Case 4
                            mioElementoNodeFT.Text &= " (Applicabile)"
                            mioElementoNodeFT.LeftImages.Add(Me.ImageListStatoRisultato.Images(4))
                    End Select

                    ' This works like the risk-analysis lookup, using the technical-file revision
                    ' node's key in trvFascicoloTecnico.
                    trvFascicoloTecnico.Nodes(m_NodeRevFT.Key).Nodes.Add(mioElementoNodeFT)

                End If

            Next

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Only the tree whose tab key matches is expanded. A tab with any other key leaves both trees
    ''' unchanged.
    ''' </summary>
    Private Sub btnEspandi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEspandi.Click

        Try

            If utcIndiceValutazione.SelectedTab.Key = "tabAnalisideiRischi" Then
                trvAnalisideiRischi.ExpandAll()
            End If
            If utcIndiceValutazione.SelectedTab.Key = "tabFascicoloTecnico" Then
                trvFascicoloTecnico.ExpandAll()
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' This mirrors btnEspandi_Click but collapses the tree on the selected tab.
    ''' </summary>
    Private Sub btnComprimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComprimi.Click

        Try

            If utcIndiceValutazione.SelectedTab.Key = "tabAnalisideiRischi" Then
                trvAnalisideiRischi.CollapseAll()
            End If
            If utcIndiceValutazione.SelectedTab.Key = "tabFascicoloTecnico" Then
                trvFascicoloTecnico.CollapseAll()
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The chosen element is passed back through
    ''' ClassMain.AppStato.elementoSelezionatoIndicediValutazione rather than through a return
    ''' value. The caller reads it after the form closes.
    ''' </summary>
    Private Sub VaiAElemento()

        Try

            ' In the demo version this returns before anything is stored, so the form stays open.
            If ClassMain.IsVersioneDemoConMessaggio() Then Exit Sub

            ' Only the first selected node of the visible tab's tree is used. Component and
            ' revision nodes both carry the element's codificaElemento as their key.
            If utcIndiceValutazione.SelectedTab.Key = "tabAnalisideiRischi" AndAlso trvAnalisideiRischi.SelectedNodes(0).Key IsNot Nothing Then
                ClassMain.AppStato.elementoSelezionatoIndicediValutazione = trvAnalisideiRischi.SelectedNodes(0).Key
            End If

            If utcIndiceValutazione.SelectedTab.Key = "tabFascicoloTecnico" AndAlso trvFascicoloTecnico.SelectedNodes(0).Key IsNot Nothing Then
                ClassMain.AppStato.elementoSelezionatoIndicediValutazione = trvFascicoloTecnico.SelectedNodes(0).Key
            End If

            ' The form closes even when no key was stored, so the shared state keeps its previous
            ' value in that case.
            Me.Close()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Any exception from VaiAElemento is caught here and ignored, so the form simply stays as it
    ''' was.
    ''' </summary>
    Private Sub btnVai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVai.Click

        Try

            VaiAElemento()

        Catch ex As Exception
        End Try

    End Sub

End Class
