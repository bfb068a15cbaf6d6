' Keeps string settings in the Windows registry, fills the documentation menu from a list file,
' and moves tagged multi-field text through the clipboard. Every registry helper works on the same
' SOFTWARE\registroNodoAzienda\registroNodoSoftware key. The Set helpers create the company and
' application subkeys one level at a time before writing, while the Del helpers only open that key
' and remove one value. CaricaDocumentazione fills the shared Documentazioni list and the btndoc01
' to btndoc20 toolbar buttons, and Visualizzadocumentazione later reads that list by the same
' index, so the list must be loaded first. SetCD writes a tag line followed by tag-separated
' fields that GetCD splits back into a StrClipboard, both going through the private SetClipboard
' and GetClipboard wrappers.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.Path
Imports System.Text.RegularExpressions
Imports System.Drawing
Imports System.Windows.Forms
Imports MilaNo.ClassMain
Imports Microsoft.Win32

Partial Public Class ClassMain

#Region "Variabili"

    ' Strutture generiche

    ' Riferimento alla finestra principale

#End Region
    
#Region "Gestione Registro"


    '###############################################################################'
    '###############################################################################'
    '###################     GESTIONE REGISTRO  WINDOWS     ########################'
    '###############################################################################'
    '###############################################################################'

    ' Crea la chiave volutamente nell'hkey_current_user
    Friend Shared Function SetHKCUKey( _
                            ByVal key As String, _
                            ByVal valore As String) As String
        ' myReturn is never given anything but an empty string, so callers get the same result
        ' whether the value was written or an error was swallowed; success can only be checked by
        ' reading the value back.
        Dim myReturn As String = ""
        Dim keyApp As Microsoft.Win32.RegistryKey

        Try
            ' Cerco nella chiave di base in Hkey_Current_User
            keyApp = Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
            ' OpenSubKey with writable True returns Nothing when the key is missing, so that step
            ' is skipped rather than failing. CreateSubKey opens the subkey if it already exists,
            ' so repeated calls do no harm, and the Using block only releases the handle because
            ' just the creation matters.
            If keyApp IsNot Nothing Then
                ' Esiste la chiave software
                ' Creo la chiave dell'Azienda
                Using nodoCreato As Microsoft.Win32.RegistryKey = keyApp.CreateSubKey(AppPreImpostazioni.registroNodoAzienda)
                End Using
                keyApp.Close()
            End If

            ' The company node must exist before the application node can be created beneath it,
            ' so the path is reopened one level deeper after each creation.
            keyApp = Registry.CurrentUser.OpenSubKey("SOFTWARE\" & AppPreImpostazioni.registroNodoAzienda, True)
            If keyApp IsNot Nothing Then
                ' Esiste la chiave software
                ' Creo la chiave dell'applicazione
                Using nodoCreato As Microsoft.Win32.RegistryKey = keyApp.CreateSubKey(AppPreImpostazioni.registroNodoSoftware)
                End Using
                keyApp.Close()
            End If

            keyApp = Registry.CurrentUser.OpenSubKey("SOFTWARE\" & AppPreImpostazioni.registroNodoAzienda & "\" & AppPreImpostazioni.registroNodoSoftware, True)
            If keyApp IsNot Nothing Then
                ' key is the name of a value inside the application key, not a subkey; SetValue
                ' with a String stores it as a string value and replaces any earlier value of that
                ' name.
                keyApp.SetValue(key, valore)
                keyApp.Close()
            End If
        Catch ex As Exception
            myReturn = ""
        End Try
        SetHKCUKey = myReturn
    End Function

    ' Crea la chiave nell'hkey_local_machine o nell'hkey_current_user
    Friend Shared Function SetHKCULMKey( _
                            ByVal key As String, _
                            ByVal valore As String) As String
        Dim myReturn As String = ""
        Dim keyApp As Microsoft.Win32.RegistryKey

        Try
            ' tipoChiave is fixed at 0, so both the Case 0 branch and the If below run, and the
            ' value is written under HKEY_CURRENT_USER first and then under HKEY_LOCAL_MACHINE.
            Dim tipoChiave As Integer = 0
            Select Case tipoChiave
                Case 0
                    ' Cerco nella chiave di base in Hkey_Current_User
                    keyApp = Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
                    If keyApp IsNot Nothing Then
                        ' Creo la chiave dell'Azienda
                        Using nodoCreato As Microsoft.Win32.RegistryKey = keyApp.CreateSubKey(AppPreImpostazioni.registroNodoAzienda)
                        End Using
                        keyApp.Close()
                    End If

                    keyApp = Registry.CurrentUser.OpenSubKey("SOFTWARE\" & AppPreImpostazioni.registroNodoAzienda, True)
                    If keyApp IsNot Nothing Then
                        ' Creo la chiave dell'applicazione
                        Using nodoCreato As Microsoft.Win32.RegistryKey = keyApp.CreateSubKey(AppPreImpostazioni.registroNodoSoftware)
                        End Using
                        keyApp.Close()
                    End If

                    keyApp = Registry.CurrentUser.OpenSubKey("SOFTWARE\" & AppPreImpostazioni.registroNodoAzienda & "\" & AppPreImpostazioni.registroNodoSoftware, True)
                    If keyApp IsNot Nothing Then
                        keyApp.SetValue(key, valore)
                        keyApp.Close()
                    End If
            End Select

            ' The HKEY_LOCAL_MACHINE steps come after the HKEY_CURRENT_USER write. If opening or
            ' writing under LocalMachine throws, for example when the process lacks rights to that
            ' hive, the per-user value is already stored and the Catch swallows the exception.
            If tipoChiave = 0 Then
                ' Cerco nella chiave di base in Hkey_Local_Machine
                keyApp = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
                ' Same three-step creation as under HKEY_CURRENT_USER, repeated for the
                ' machine-wide hive.
                If keyApp IsNot Nothing Then
                    ' Creo la chiave dell'Azienda
                    Using nodoCreato As Microsoft.Win32.RegistryKey = keyApp.CreateSubKey(AppPreImpostazioni.registroNodoAzienda)
                    End Using
                    keyApp.Close()
                End If
                keyApp = Registry.LocalMachine.OpenSubKey("SOFTWARE\" & AppPreImpostazioni.registroNodoAzienda, True)
                If keyApp IsNot Nothing Then
                    ' Creo la chiave dell'applicazione
                    Using nodoCreato As Microsoft.Win32.RegistryKey = keyApp.CreateSubKey(AppPreImpostazioni.registroNodoSoftware)
                    End Using
                    keyApp.Close()
                End If
                keyApp = Registry.LocalMachine.OpenSubKey("SOFTWARE\" & AppPreImpostazioni.registroNodoAzienda & "\" & AppPreImpostazioni.registroNodoSoftware, True)
                If keyApp IsNot Nothing Then
                    keyApp.SetValue(key, valore)
                    keyApp.Close()
                End If
            End If
        Catch ex As Exception
            myReturn = ""
        End Try
        SetHKCULMKey = myReturn
    End Function

    ' Cancella chiave nell'hkey_local_machine
    Friend Shared Function DelHKLMKey(ByVal key As String) As String
        ' Unlike the Set functions, nothing is created here: if the application key is absent,
        ' OpenSubKey returns Nothing and the function does nothing.
        Dim myReturn As String = ""
        Dim keyApp As Microsoft.Win32.RegistryKey

        Try
            ' Cerco nella chiave di base in Hkey_Local_Machine e lo elimino se esiste
            keyApp = Registry.LocalMachine.OpenSubKey("SOFTWARE\" & AppPreImpostazioni.registroNodoAzienda & "\" & AppPreImpostazioni.registroNodoSoftware, True)
            If keyApp IsNot Nothing Then
                ' DeleteValue with False as its second argument treats a missing value as a no-op,
                ' so deleting twice, or deleting a name never set, raises nothing; the application
                ' key itself is kept.
                keyApp.DeleteValue(key, False)
                keyApp.Close()
            End If
        Catch ex As Exception
            myReturn = ""
        End Try
        DelHKLMKey = myReturn
    End Function

    ' Cancella chiave nell'hkey_current_user
    Friend Shared Function DelHKCUKey(ByVal key As String) As String
        Dim myReturn As String = ""
        Dim keyApp As Microsoft.Win32.RegistryKey

        Try
            ' Cerco nella chiave di base in Hkey_Current_User e la elimino se esiste
            keyApp = Registry.CurrentUser.OpenSubKey("SOFTWARE\" & AppPreImpostazioni.registroNodoAzienda & "\" & AppPreImpostazioni.registroNodoSoftware, True)
            If keyApp IsNot Nothing Then
                ' Same value removal as DelHKLMKey but under HKEY_CURRENT_USER; the company and
                ' application keys stay even when they become empty.
                keyApp.DeleteValue(key, False)
                keyApp.Close()
            End If
        Catch ex As Exception
            myReturn = ""
        End Try
        DelHKCUKey = myReturn
    End Function

    ' Cancella chiave nell'hkey_local_machine o nell'hkey_current_user
    Friend Shared Function DelHKCULMKey(ByVal key As String) As String
        Dim myReturn As String = ""
        Dim keyApp As Microsoft.Win32.RegistryKey

        Try
            ' Cerco nella chiave di base in Hkey_Current_User o in Hkey_Local_Machine e la elimino se esiste
            Dim tipoChiave As Integer = 0
            ' tipoChiave is fixed at 0, so the value is deleted from HKEY_CURRENT_USER and then
            ' from HKEY_LOCAL_MACHINE; an exception in the second step leaves the first deletion
            ' done.
            Select Case tipoChiave
                Case 0
                    ' cancello la chiave in HKEY_Current_User
                    keyApp = Registry.CurrentUser.OpenSubKey("SOFTWARE\" & AppPreImpostazioni.registroNodoAzienda & "\" & AppPreImpostazioni.registroNodoSoftware, True)
                    If keyApp IsNot Nothing Then
                        keyApp.DeleteValue(key, False)
                        keyApp.Close()
                    End If
            End Select

            ' cancello la chiave in HKEY_LOCAL_MACHINE
            If tipoChiave = 0 Then
                keyApp = Registry.LocalMachine.OpenSubKey("SOFTWARE\" & AppPreImpostazioni.registroNodoAzienda & "\" & AppPreImpostazioni.registroNodoSoftware, True)
                If keyApp IsNot Nothing Then
                    keyApp.DeleteValue(key, False)
                    keyApp.Close()
                End If
            End If
        Catch ex As Exception
            myReturn = ""
        End Try
        DelHKCULMKey = myReturn
    End Function


#End Region

#Region "Visualizza Documentazione"

    '#######################################################################################
    '#######################################################################################
    '####################          VISUALIZZAZIONE DOCUMENTAZIONE       ####################
    '#######################################################################################
    '#######################################################################################

    Friend Shared Sub Visualizzadocumentazione(ByVal indice As Integer)
        Try
            ' indice is the same 1 to 20 position that CaricaDocumentazione uses for entry i and
            ' button btndocNN. An index outside the list throws and the empty Catch swallows it,
            ' so a bad index does nothing.
            Dim strDoc As StrDocumentazioni = Documentazioni.Item(indice)
            ' CaricaDocumentazione sets docTipo to PDF for every entry and does nothing with Tipo
            ' lines, so this test passes for every entry built there.
            If strDoc.docTipo = "PDF" Then
                ' Process.Start with a file path opens it with the program associated with its
                ' extension. docFile is the full path set by CaricaDocumentazione, or empty for an
                ' unresolved entry, in which case Start throws and the error is ignored.
                System.Diagnostics.Process.Start(strDoc.docFile)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Carica lista documentazione"

    '#############################################################################################
    '#############################################################################################
    '############################    CARICAMENTO MENU DOCUMENTAZIONI  ############################
    '#############################################################################################
    '#############################################################################################

    Friend Shared Sub CaricaDocumentazione()
        Dim ListaDocumentazione As String
        Dim Documentazione() As String
        Dim DesDocumentazione As String
        Dim elem As String
        Dim indicedoc As Integer
        Dim docAdd As StrDocumentazioni
        Dim docMod As StrDocumentazioni
        Dim docVal As StrDocumentazioni

        ' Caricamento lista documentazione
        Documentazioni = New ArrayList

        ' Costruisco la lista iniziale
        For i As Integer = 0 To 20
            ' StrDocumentazioni is a structure, so each Add boxes a copy of docAdd, and reusing
            ' one variable for the 21 entries gives independent items. Entry 0 is a placeholder so
            ' that entries 1 to 20 line up with buttons btndoc01 to btndoc20.
            docAdd.docNumero = i
            docAdd.docTipo = "PDF"
            docAdd.docTitolo = ""
            docAdd.docFile = ""
            Documentazioni.Add(docAdd)
        Next

        ' Prendo il file per popolare la lista documentazione
        ListaDocumentazione = AppDefault.pathDocumentazione & "\" & AppPersonalizzazioni.perPrefDocs & AppPreImpostazioni.fileDocumentazione
        ' The perPrefDocs prefix is prepended to the list file name, not used as a folder. When
        ' the file is absent every entry stays empty, and the passes below hide all 20 buttons.
        If File.Exists(ListaDocumentazione) Then

            ' Prendo il file per popolare la lista documentazione
            Documentazione = FileToArraySpeed(ListaDocumentazione)

            ' verifico che numero di record ho caricato da file documenti
            For Each DesDocumentazione In Documentazione
                ' verifico qual'è numero elementi per riga
                ' Lunghezza minima di una riga
                If DesDocumentazione.Length > 7 Then
                    ' if l'elemento è un numero
                    indicedoc = 0
                    ' Each line holds a four-character keyword, a two-digit index at positions 4
                    ' and 5, one character at position 6 that is not checked, and the value from
                    ' position 7 on. File03=manuale.pdf gives keyword File, index 3 and value
                    ' manuale.pdf. The length test above requires at least one value character, so
                    ' shorter lines are skipped before any Substring can run out of range.
                    If isNumeric(DesDocumentazione.Substring(4, 2)) Then
                        indicedoc = Integer.Parse(DesDocumentazione.Substring(4, 2))
                    End If

                    ' Index 0 and values above 20 are discarded, so the placeholder entry 0 is
                    ' never filled; a non-numeric index leaves indicedoc at 0 and the line is
                    ' ignored.
                    If indicedoc > 0 And indicedoc < 21 Then
                        ' The keyword match is case-sensitive. Only File and Tito change an entry;
                        ' Tipo is matched but does nothing, and any other keyword falls through,
                        ' so every entry keeps the type PDF.
                        elem = DesDocumentazione.Substring(0, 4)
                        Select Case elem
                            Case "File"
                                ' Because the entry is a structure, the copy taken from the list
                                ' must be written back with Item(indicedoc) = docMod or the change
                                ' is lost; a later line with the same keyword and index overwrites
                                ' an earlier one.
                                docMod = Documentazioni.Item(indicedoc)
                                docMod.docFile = DesDocumentazione.Substring(7, DesDocumentazione.Length - 7)
                                Documentazioni.Item(indicedoc) = docMod

                            Case "Tito"
                                docMod = Documentazioni.Item(indicedoc)
                                docMod.docTitolo = DesDocumentazione.Substring(7, DesDocumentazione.Length - 7)
                                Documentazioni.Item(indicedoc) = docMod

                            Case "Tipo"
                        End Select
                    End If
                End If
            Next
        End If

        'Verifico esistenza dei file documentazione
        For i As Integer = 1 To 20
            ' An entry is kept only when it has both a title and a file name and that file exists
            ' under pathDocumentazione; otherwise both fields are cleared so the menu pass below
            ' hides its button.
            docVal = Documentazioni.Item(i)
            If docVal.docFile <> "" And docVal.docTitolo <> "" Then
                If File.Exists(AppDefault.pathDocumentazione & "\" & docVal.docFile) Then
                    ' docFile goes from a name relative to the documentation folder to the full
                    ' path that Visualizzadocumentazione passes to Process.Start; manuale.pdf
                    ' becomes pathDocumentazione\manuale.pdf.
                    docVal.docFile = AppDefault.pathDocumentazione & "\" & docVal.docFile
                Else
                    docVal.docFile = ""
                    docVal.docTitolo = ""
                End If
            Else
                docVal.docFile = ""
                docVal.docTitolo = ""
            End If
            Documentazioni.Item(i) = docVal
        Next

        ' Carica le voci del menu documentazioni
        For i As Integer = 1 To 20
            docVal = Documentazioni.Item(i)
            ' After the previous pass an entry has either both fields or neither. This test hides
            ' the buttons of cleared entries and sets the caption of the others. Entry i always
            ' maps to the tool key btndoc followed by i as two digits, so 7 maps to btndoc07.
            If docVal.docFile = "" Or docVal.docTitolo = "" Then
                ' elimina dai menu le voci senza documentazione o nodo definito
                Select Case i
                    Case 1
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc01").SharedProps.Visible = False
                    Case 2
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc02").SharedProps.Visible = False
                    Case 3
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc03").SharedProps.Visible = False
                    Case 4
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc04").SharedProps.Visible = False
                    Case 5
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc05").SharedProps.Visible = False
                    Case 6
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc06").SharedProps.Visible = False
                    Case 7
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc07").SharedProps.Visible = False
                    Case 8
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc08").SharedProps.Visible = False
                    Case 9
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc09").SharedProps.Visible = False
                    Case 10
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc10").SharedProps.Visible = False
                    Case 11
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc11").SharedProps.Visible = False
                    Case 12
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc12").SharedProps.Visible = False
                    Case 13
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc13").SharedProps.Visible = False
                    Case 14
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc14").SharedProps.Visible = False
                    Case 15
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc15").SharedProps.Visible = False
                    Case 16
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc16").SharedProps.Visible = False
                    Case 17
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc17").SharedProps.Visible = False
                    Case 18
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc18").SharedProps.Visible = False
                    Case 19
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc19").SharedProps.Visible = False
                    Case 20
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc20").SharedProps.Visible = False
                End Select
            Else
                'Aggiorno il Titolo
                Select Case i
                    Case 1
                        ' The caption is the value of the Tito line read for this index.
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc01").SharedProps.Caption = docVal.docTitolo
                    Case 2
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc02").SharedProps.Caption = docVal.docTitolo
                    Case 3
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc03").SharedProps.Caption = docVal.docTitolo
                    Case 4
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc04").SharedProps.Caption = docVal.docTitolo
                    Case 5
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc05").SharedProps.Caption = docVal.docTitolo
                    Case 6
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc06").SharedProps.Caption = docVal.docTitolo
                    Case 7
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc07").SharedProps.Caption = docVal.docTitolo
                    Case 8
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc08").SharedProps.Caption = docVal.docTitolo
                    Case 9
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc09").SharedProps.Caption = docVal.docTitolo
                    Case 10
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc10").SharedProps.Caption = docVal.docTitolo
                    Case 11
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc11").SharedProps.Caption = docVal.docTitolo
                    Case 12
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc12").SharedProps.Caption = docVal.docTitolo
                    Case 13
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc13").SharedProps.Caption = docVal.docTitolo
                    Case 14
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc14").SharedProps.Caption = docVal.docTitolo
                    Case 15
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc15").SharedProps.Caption = docVal.docTitolo
                    Case 16
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc16").SharedProps.Caption = docVal.docTitolo
                    Case 17
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc17").SharedProps.Caption = docVal.docTitolo
                    Case 18
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc18").SharedProps.Caption = docVal.docTitolo
                    Case 19
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc19").SharedProps.Caption = docVal.docTitolo
                    Case 20
                        refMainForm.UltraToolbarsManagerMain.Tools.Item("btndoc20").SharedProps.Caption = docVal.docTitolo
                End Select
            End If
        Next
    End Sub

#End Region

#Region "Gestione clipboard"

    '###############################################################################'
    '###############################################################################'
    '################          GESTIONE  CLIPBOARD          ########################'
    '###############################################################################'
    '###############################################################################'

    ' Scrive sulla clipboard
    Private Shared Function SetClipboard(ByVal testo As String) As Boolean
        Dim myReturn As Boolean = False
        Try
            ' SetDataObject with True as its second argument keeps the text on the system
            ' clipboard after the application exits; any failure, such as the clipboard being held
            ' by another process, is returned as False.
            Clipboard.SetDataObject(testo, True)
            myReturn = True
        Catch ex As Exception
            myReturn = False
        End Try
        SetClipboard = myReturn
    End Function

    ' Legge dalla clipboard
    Private Shared Function GetClipboard() As String
        Dim myReturn As String = ""

        ' Any exception here, including one from a missing data object, yields an empty string, so
        ' callers never receive Nothing.
        Try
            ' se è testo lo prendo; as Unicode text, since Mono gives the Text format as ASCII and
            ' accented letters would come back as "?"
            If Clipboard.GetDataObject().GetDataPresent(DataFormats.UnicodeText) Then
                myReturn = Clipboard.GetDataObject().GetData(DataFormats.UnicodeText).ToString()
            Else
                myReturn = ""
            End If

        Catch ex As Exception
            myReturn = ""
        End Try
        GetClipboard = myReturn
    End Function

    ' Scrive sulla clipboard
    Friend Shared Function SetCD(ByVal objclipboard As StrClipboard) As Boolean
        Dim myReturn As Boolean
        Dim testoSetClip As String
        Try
            ' The tag goes on its own line, then the first text; with two or three fields the tag
            ' is repeated on its own line before each further text. For #DSVF2 with texts a and b
            ' the clipboard receives #DSVF2, a, #DSVF2, b on four lines, and GetCD counts the
            ' repeated tag lines to know which field the following lines belong to.
            testoSetClip = ""
            testoSetClip = testoSetClip & objclipboard.cliTipo & Environment.NewLine
            Select Case objclipboard.cliTipo
                ' #DSVF3A and #DSVF3F produce the same three-field layout and differ only in the
                ' tag text. Fields 4 to 20 of the structure are never written here, even though
                ' GetCD can read them.
                Case "#DSVF3A"
                    testoSetClip = testoSetClip & objclipboard.cliTesto01 & Environment.NewLine
                    ' Line breaks inside a field text survive because GetCD rejoins continuation
                    ' lines, but a field line identical to the tag would be read back as the start
                    ' of a new field.
                    testoSetClip = testoSetClip & "#DSVF3A" & Environment.NewLine & objclipboard.cliTesto02 & Environment.NewLine
                    testoSetClip = testoSetClip & "#DSVF3A" & Environment.NewLine & objclipboard.cliTesto03
                    myReturn = True
                Case "#DSVF3F"
                    testoSetClip = testoSetClip & objclipboard.cliTesto01 & Environment.NewLine
                    testoSetClip = testoSetClip & "#DSVF3F" & Environment.NewLine & objclipboard.cliTesto02 & Environment.NewLine
                    testoSetClip = testoSetClip & "#DSVF3F" & Environment.NewLine & objclipboard.cliTesto03
                    myReturn = True
                Case "#DSVF2"
                    testoSetClip = testoSetClip & objclipboard.cliTesto01 & Environment.NewLine
                    testoSetClip = testoSetClip & "#DSVF2" & Environment.NewLine & objclipboard.cliTesto02
                    myReturn = True
                Case "#DSVF1"
                    testoSetClip = testoSetClip & objclipboard.cliTesto01
                    myReturn = True
                ' An unknown tag leaves myReturn at its default False, so nothing is written to
                ' the clipboard and False is returned.
                Case Else

            End Select
            ' A recognised tag returns True only when the clipboard write succeeded.
            If myReturn Then
                myReturn = SetClipboard(testoSetClip)
            End If
        Catch ex As Exception
            myReturn = False
        End Try
        SetCD = myReturn
    End Function

    ' Legge dalla clipboard
    Friend Shared Function GetCD() As StrClipboard
        Dim clipTesto As String ' testo della clipboard
        Dim clipAr() As String ' array di testi
        Dim clipElemento As Integer ' elemento dell'array della clipboard utilizzato
        Dim clipRecordOk As Boolean

        Dim ObjClipBoard As StrClipboard 'oggetto della classe della clipBoard 
        ' Every text field starts empty because the parsing below appends with +=, and the caller
        ' gets these empty strings back when the clipboard holds no tagged text.
        ObjClipBoard.cliTesto01 = ""
        ObjClipBoard.cliTesto02 = ""
        ObjClipBoard.cliTesto03 = ""
        ObjClipBoard.cliTesto04 = ""
        ObjClipBoard.cliTesto05 = ""
        ObjClipBoard.cliTesto06 = ""
        ObjClipBoard.cliTesto07 = ""
        ObjClipBoard.cliTesto08 = ""
        ObjClipBoard.cliTesto09 = ""
        ObjClipBoard.cliTesto10 = ""
        ObjClipBoard.cliTesto11 = ""
        ObjClipBoard.cliTesto12 = ""
        ObjClipBoard.cliTesto13 = ""
        ObjClipBoard.cliTesto14 = ""
        ObjClipBoard.cliTesto15 = ""
        ObjClipBoard.cliTesto16 = ""
        ObjClipBoard.cliTesto17 = ""
        ObjClipBoard.cliTesto18 = ""
        ObjClipBoard.cliTesto19 = ""
        ObjClipBoard.cliTesto20 = ""
        ObjClipBoard.cliTipo = ""
        Try
            clipTesto = GetClipboard()
            ' se la clipboard ha testo che incomincia con #DSVF lo elaboro
            If clipTesto <> "" And clipTesto.StartsWith("#DSVF") Then
                ' Environment.NewLine contains no regular-expression metacharacters, so
                ' Regex.Split here splits on the literal line terminator of the running platform.
                clipAr = Regex.Split(clipTesto, Environment.NewLine)
                clipElemento = 0
                'Recupero Commento
                ObjClipBoard.cliTipo = clipAr(0)
                clipRecordOk = True
                For i As Integer = 0 To clipAr.Length - 1
                    ' Index 0 always matches itself, so the first iteration moves clipElemento
                    ' from 0 to 1; clipRecordOk True means the next line begins a field and gets
                    ' no leading newline.
                    If clipAr(i) = clipAr(0) Then
                        clipElemento += 1
                        clipRecordOk = True
                        Continue For
                    End If
                    ' A line that follows another line of the same field is joined with
                    ' Environment.NewLine, which restores the multi-line texts SetCD wrote.
                    If Not clipRecordOk Then
                        ' prende il testo fino all'elemento trovato uguale a #DSFixx
                        Select Case clipElemento
                            Case 1
                                ObjClipBoard.cliTesto01 += Environment.NewLine & clipAr(i)
                            Case 2
                                ObjClipBoard.cliTesto02 += Environment.NewLine & clipAr(i)
                            Case 3
                                ObjClipBoard.cliTesto03 += Environment.NewLine & clipAr(i)
                            Case 4
                                ObjClipBoard.cliTesto04 += Environment.NewLine & clipAr(i)
                            Case 5
                                ObjClipBoard.cliTesto05 += Environment.NewLine & clipAr(i)
                            Case 6
                                ObjClipBoard.cliTesto06 += Environment.NewLine & clipAr(i)
                            Case 7
                                ObjClipBoard.cliTesto07 += Environment.NewLine & clipAr(i)
                            Case 8
                                ObjClipBoard.cliTesto08 += Environment.NewLine & clipAr(i)
                            Case 9
                                ObjClipBoard.cliTesto09 += Environment.NewLine & clipAr(i)
                            Case 10
                                ObjClipBoard.cliTesto10 += Environment.NewLine & clipAr(i)
                            Case 11
                                ObjClipBoard.cliTesto11 += Environment.NewLine & clipAr(i)
                            Case 12
                                ObjClipBoard.cliTesto12 += Environment.NewLine & clipAr(i)
                            Case 13
                                ObjClipBoard.cliTesto13 += Environment.NewLine & clipAr(i)
                            Case 14
                                ObjClipBoard.cliTesto14 += Environment.NewLine & clipAr(i)
                            Case 15
                                ObjClipBoard.cliTesto15 += Environment.NewLine & clipAr(i)
                            Case 16
                                ObjClipBoard.cliTesto16 += Environment.NewLine & clipAr(i)
                            Case 17
                                ObjClipBoard.cliTesto17 += Environment.NewLine & clipAr(i)
                            Case 18
                                ObjClipBoard.cliTesto18 += Environment.NewLine & clipAr(i)
                            Case 19
                                ObjClipBoard.cliTesto19 += Environment.NewLine & clipAr(i)
                            Case 20
                                ObjClipBoard.cliTesto20 += Environment.NewLine & clipAr(i)
                            ' There is no slot beyond the twentieth field, so further lines are
                            ' dropped.
                            Case Else
                                Continue For
                        End Select
                        Continue For
                    End If
                    ' The first line after a tag is appended with no separator; clearing the flag
                    ' sends any further lines of this field through the newline branch above.
                    clipRecordOk = False
                    ' prende il testo dopo l'elemento #DSFixx
                    Select Case clipElemento
                        Case 1
                            ObjClipBoard.cliTesto01 += clipAr(i)
                        Case 2
                            ObjClipBoard.cliTesto02 += clipAr(i)
                        Case 3
                            ObjClipBoard.cliTesto03 += clipAr(i)
                        Case 4
                            ObjClipBoard.cliTesto04 += clipAr(i)
                        Case 5
                            ObjClipBoard.cliTesto05 += clipAr(i)
                        Case 6
                            ObjClipBoard.cliTesto06 += clipAr(i)
                        Case 7
                            ObjClipBoard.cliTesto07 += clipAr(i)
                        Case 8
                            ObjClipBoard.cliTesto08 += clipAr(i)
                        Case 9
                            ObjClipBoard.cliTesto09 += clipAr(i)
                        Case 10
                            ObjClipBoard.cliTesto10 += clipAr(i)
                        Case 11
                            ObjClipBoard.cliTesto11 += clipAr(i)
                        Case 12
                            ObjClipBoard.cliTesto12 += clipAr(i)
                        Case 13
                            ObjClipBoard.cliTesto13 += clipAr(i)
                        Case 14
                            ObjClipBoard.cliTesto14 += clipAr(i)
                        Case 15
                            ObjClipBoard.cliTesto15 += clipAr(i)
                        Case 16
                            ObjClipBoard.cliTesto16 += clipAr(i)
                        Case 17
                            ObjClipBoard.cliTesto17 += clipAr(i)
                        Case 18
                            ObjClipBoard.cliTesto18 += clipAr(i)
                        Case 19
                            ObjClipBoard.cliTesto19 += clipAr(i)
                        Case 20
                            ObjClipBoard.cliTesto20 += clipAr(i)
                        Case Else
                            Continue For
                    End Select
                Next
            End If

        Catch ex As Exception

        End Try
        ' If an exception occurs midway, the fields filled so far are still returned, because the
        ' Catch leaves ObjClipBoard as it is.
        GetCD = ObjClipBoard
    End Function

#End Region

End Class
