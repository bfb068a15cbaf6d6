' Reads a hardware protection key through the SKEYDRV driver and turns its stored text into
' customer and software-licence values. Each driver call goes through the single Key structure: a
' method sets the command number, port and label (plus the password for the data read), calls
' msclink, then maps the returned status to a KEYErr-numbered exception that its own Catch turns
' into an ErrX message and a fallback value. The constructor locates the key port first, and the
' serial-number and data reads reuse that port. Each customer and software property performs a
' fresh ReadKeyData call, splits the text on '#', '|' and '$', and decodes the fields with
' CleanData or toDate.
Imports System
Imports System.Text
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Security.AccessControl
Imports Encryption.khRsa.SKEYRSA
Imports Eutron.SMARTKEY


Public Class ReadHw

#Region "HW Key"

    ''' <summary>
    ''' Shared request and response block for the driver. Each method writes its command and inputs
    ''' here before msclink and reads status, lpt and data from it afterwards, so calls on one
    ''' instance overwrite each other's fields.
    ''' </summary>
    Private Key As SKEYDRV.SKEY_DATA

    ''' <summary>
    ''' The constructor hooks these backing arrays into Key. Label(16) and Password(16) hold 17
    ''' bytes each, so a label or password longer than 17 characters throws in the copy loops and
    ''' ends in the error path.
    ''' </summary>
    Private Label(16) As Byte
    Private Password(16) As Byte
    Private data(64) As Byte
    Private ext_Data(352) As Byte

    Private HwLabel As String = ""
    Private HwPassword As String = ""
    ''' <summary>
    ''' Set from KeyPort by the constructor. It is -1 when the key was not located, and that -1 is
    ''' then sent with the later commands.
    ''' </summary>
    Private Lpt As Short = 0
    Private KeyData As String = ""
    ''' <summary>
    ''' Message of the most recent caught failure. Only Catch blocks assign it, so a later
    ''' successful call does not clear it.
    ''' </summary>
    Private ErrX As String = ""


    ''' <summary>
    ''' Wires the backing arrays into Key, stores the credentials, then locates the port. HwLabel
    ''' must be set before KeyPort runs, because KeyPort copies it into Key.label.
    ''' </summary>
    Public Sub New(ByVal HwkLbl As String, ByVal HwkPwd As String)
        Key.label = Label
        Key.password = Password
        Key.data = data
        Key.ext_data = ext_Data

        HwLabel = HwkLbl
        HwPassword = HwkPwd

        Lpt = KeyPort()
    End Sub

    ''' <summary>
    ''' Sends command 108 with the label and returns the port reported by the driver. It returns -1
    ''' and sets ErrX when the status is an error or the port is 0. Error text is "Errore HW: "
    ''' followed by the KEYErr number, so status -3 gives "Errore HW: 1".
    ''' </summary>
    Friend Function KeyPort() As Short
        Try

            Key.command = CType(108, SK_COMMANDS)

            ' Copies each label character as one byte. A character above 255 makes CByte overflow,
            ' which lands in the Catch.
            For i As Integer = 0 To HwLabel.Length - 1
                Key.label(i) = CByte(AscW(HwLabel.Chars(i)))
            Next

            SKEYDRV.msclink(Key)
            ' Status 0 is success and the listed negative statuses map to KEYErr codes. Any other
            ' status leaves the Select without a Return, so the Short default 0 is returned.
            Select Case CInt(Key.status)
                Case -20
                    Throw New Exception("Errore HW: " & KEYErr.Hw_Failure)

                Case -3
                    Throw New Exception("Errore HW: " & KEYErr.Uncorrect_Label)

                Case -1
                    Throw New Exception("Errore HW: " & KEYErr.No_Key)

                Case -4
                    Throw New Exception("Errore HW: " & KEYErr.Uncorrect_Password)

                Case -2
                    Throw New Exception("Errore HW: " & KEYErr.Syntax_Error)

                Case 0
                    ' Success with port 0 is handled as a failure, so this branch only hands back
                    ' a nonzero port.
                    If Key.lpt = 0 Then
                        Throw New Exception("ERRORE HW: Label non autorizzata o chiave non presente")
                    Else
                        Lpt = Key.lpt
                        Return Lpt
                    End If
            End Select
        Catch ex As Exception
            ErrX = ex.Message
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Sends the same command 108 probe as KeyPort but reports only whether the status was 0. It
    ''' ignores the returned port and does not update Lpt.
    ''' </summary>
    Private Function FindKey() As Boolean
        Try

            Key.command = CType(108, SK_COMMANDS)

            For i As Integer = 0 To HwLabel.Length - 1
                Key.label(i) = CByte(AscW(HwLabel.Chars(i)))
            Next

            SKEYDRV.msclink(Key)
            Select Case CInt(Key.status)
                Case -20
                    Throw New Exception("Errore HW: " & KEYErr.Hw_Failure)

                Case -3
                    Throw New Exception("Errore HW: " & KEYErr.Uncorrect_Label)

                Case -1
                    Throw New Exception("Errore HW: " & KEYErr.No_Key)

                Case -4
                    Throw New Exception("Errore HW: " & KEYErr.Uncorrect_Password)

                Case -2
                    Throw New Exception("Errore HW: " & KEYErr.Syntax_Error)

                Case 0
                    Return True
            End Select
        Catch ex As Exception
            ErrX = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends command 110 on the stored port and returns the first four bytes of Key.data, reversed
    ''' and written as hex. For example, data bytes 78 56 34 12 become "12345678".
    ''' </summary>
    Private Function ReadKeySN() As String
        Try
            Key.command = CType(110, SK_COMMANDS)
            Key.lpt = Lpt

            For i As Integer = 0 To HwLabel.Length - 1
                Key.label(i) = CByte(AscW(HwLabel.Chars(i)))
            Next

            SKEYDRV.msclink(Key)
            Select Case CInt(Key.status)
                Case -20
                    Throw New Exception("Errore HW: " & KEYErr.Hw_Failure)

                Case -3
                    Throw New Exception("Errore HW: " & KEYErr.Uncorrect_Label)

                Case -1
                    Throw New Exception("Errore HW: " & KEYErr.No_Key)

                Case -4
                    Throw New Exception("Errore HW: " & KEYErr.Uncorrect_Password)

                Case -2
                    Throw New Exception("Errore HW: " & KEYErr.Syntax_Error)

                Case 0
                    Dim sn(3) As Byte
                    For i As Integer = 0 To 3
                        sn(3 - i) = Key.data(i)
                    Next

                    Return ToHex(sn).ToString
            End Select
        Catch ex As Exception
            ErrX = ex.Message
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Sends command 114 with label and password on the stored port. It returns every byte of data
    ''' followed by every byte of ext_data, one character per byte, so zero bytes stay in the text
    ''' as Chr(0). On failure it returns "" and sets ErrX, and the callers then fail when they index
    ''' the split result and fall back to their own default.
    ''' </summary>
    Public Function ReadKeyData() As String
        Try
            Key.command = CType(114, SK_COMMANDS)
            Key.lpt = Lpt

            For i As Integer = 0 To HwLabel.Length - 1
                Key.label(i) = CByte(AscW(HwLabel.Chars(i)))
            Next

            ' The password is copied only for this command; the others send the label alone.
            For i As Integer = 0 To HwPassword.Length - 1
                Key.password(i) = CByte(AscW(HwPassword.Chars(i)))
            Next

            SKEYDRV.msclink(Key)
            Select Case CInt(Key.status)
                Case -20
                    Throw New Exception("Errore HW: " & KEYErr.Hw_Failure)

                Case -3
                    Throw New Exception("Errore HW: " & KEYErr.Uncorrect_Label)

                Case -1
                    Throw New Exception("Errore HW: " & KEYErr.No_Key)

                Case -4
                    Throw New Exception("Errore HW: " & KEYErr.Uncorrect_Password)

                Case -2
                    Throw New Exception("Errore HW: " & KEYErr.Syntax_Error)

                Case 0
                    Dim sValue As String = String.Empty

                    For Each b As Byte In Key.data
                        sValue &= ChrW(b)
                    Next

                    For Each b As Byte In Key.ext_data
                        sValue &= ChrW(b)
                    Next

                    Return sValue
            End Select
        Catch ex As Exception
            ErrX = ex.Message
            Return ""
        End Try
    End Function

#End Region

#Region "Dichiarasioni variabili"

    ''' <summary>
    ''' Runs a fresh FindKey probe on every read.
    ''' </summary>
    Public ReadOnly Property getHwKey() As Boolean
        Get
            Try
                Return FindKey()
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Public ReadOnly Property getSNKey() As String
        Get
            Try
                Return ReadKeySN()
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Default property, so reader(True) returns the customer name. That is field 0 of the
    ''' '|'-separated customer part before the first '#', decoded by CleanData. Both values of
    ''' withBlank give the same result.
    ''' </summary>
    Default Public ReadOnly Property getNominativoCliente(ByVal withBlank As Boolean) As String
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(0), "|"c)

                If withBlank Then
                    Return CleanData(sData(0))
                End If

                Return CleanData(sData(0))
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Field 1 of the customer part, with '£' turned back into spaces. Unlike CleanData, this
    ''' leaves '§' in place.
    ''' </summary>
    Public ReadOnly Property getCodiceCliente() As String
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(0), "|"c)

                Return sData(1).Replace("£", " ")
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Field 2 of the customer part, decoded the same way as the customer code.
    ''' </summary>
    Public ReadOnly Property getClienteGG() As String
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(0), "|"c)

                Return sData(2).Replace("£", " ")
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Field 3 of the customer part is a ddMMyy date passed through toDate. Any read or parse
    ''' failure yields Date.MinValue.
    ''' </summary>
    Public ReadOnly Property getDataCreazione() As Date
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(0), "|"c)

                Return toDate(sData(3).Replace("£", " "))
            Catch ex As Exception
                Return Date.MinValue
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Whole customer part, meaning everything before the first '#', with '£' and '§' decoded.
    ''' </summary>
    Public ReadOnly Property getAllClienteData() As String
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                Return CleanData(sData(0))
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Builds a HwKeySwData from entry posSw (zero-based) of the '$'-separated software list after
    ''' the first '#'. Each entry holds '|'-separated fields: 0 product code, 1 major, 2 minor, 3
    ''' ddMMyy end date, 4 maximum openings, 5 openings, 6 type. Major and minor go through CInt
    ''' before reaching the String parameters, so "03" is stored as "3". The type field is not read,
    ''' and Nothing gives Chr(0).
    ''' </summary>
    Public ReadOnly Property getSw(ByVal posSw As Integer) As HwKeySwData
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(1), "$"c)

                'Separa i dati dell'autorizzazione scelto
                sData = SplitData(sData(posSw), "|"c)

                'Caricare dati nella classe 
                Dim hwData As New HwKeySwData(CleanData(sData(0)), CInt(sData(1)), CInt(sData(2)), toDate(sData(3)), CInt(sData(4)), CInt(sData(5)), Nothing)

                Return hwData
            Catch ex As Exception
                ' On any failure the caller gets -1 versions and counts and Date.MinValue instead
                ' of an exception.
                Dim noData As New HwKeySwData("", -1, -1, Date.MinValue, -1, -1, Nothing)

                Return noData
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Whole software part after the first '#', decoded by CleanData, which does not remove Chr(0)
    ''' characters.
    ''' </summary>
    Public ReadOnly Property getAllSw() As String
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                Return CleanData(sData(1))
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property getCodiceProdotto(ByVal posSw As Integer) As String
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(1), "$"c)

                'Separa i dati dell'autorizzazione scelto
                sData = SplitData(sData(posSw), "|"c)

                sData(0) = CleanData(sData(0))

                Return sData(0)
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns the raw field 1 text without conversion. The -1 fallback is converted to the string
    ''' "-1".
    ''' </summary>
    Public ReadOnly Property getMajorVer(ByVal posSw As Integer) As String
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(1), "$"c)

                'Separa i dati dell'autorizzazione scelto
                sData = SplitData(sData(posSw), "|"c)

                Return sData(1)
            Catch ex As Exception
                Return CInt(-1)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Same as getMajorVer, but for field 2.
    ''' </summary>
    Public ReadOnly Property getMinorVer(ByVal posSw As Integer) As String
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(1), "$"c)

                'Separa i dati dell'autorizzazione scelto
                sData = SplitData(sData(posSw), "|"c)

                Return sData(2)
            Catch ex As Exception
                Return CInt(-1)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Field 3 goes straight to CDate rather than through toDate as in getSw, so the result depends
    ''' on what CDate accepts under the current culture. A failure gives Date.MinValue.
    ''' </summary>
    Public ReadOnly Property getDataValiditaSw(ByVal posSw As Integer) As Date
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(1), "$"c)

                'Separa i dati dell'autorizzazione scelto
                sData = SplitData(sData(posSw), "|"c)

                Return CDate(sData(3))
            Catch ex As Exception
                Return Date.MinValue
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Field 4 as an Integer, or -1 when the field is missing or not numeric.
    ''' </summary>
    Public ReadOnly Property getMaxApertureSw(ByVal posSw As Integer) As Integer
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(1), "$"c)

                'Separa i dati dell'autorizzazione scelto
                sData = SplitData(sData(posSw), "|"c)

                Return CInt(sData(4))
            Catch ex As Exception
                Return CInt(-1)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Field 5 as an Integer, or -1 under the same conditions.
    ''' </summary>
    Public ReadOnly Property getApertureSw(ByVal posSw As Integer) As Integer
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(1), "$"c)

                'Separa i dati dell'autorizzazione scelto
                sData = SplitData(sData(posSw), "|"c)

                Return CInt(sData(5))
            Catch ex As Exception
                Return CInt(-1)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' First character of field 6. The fallback New Char is Chr(0).
    ''' </summary>
    Public ReadOnly Property getTipoSw(ByVal posSw As Integer) As Char
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(1), "$"c)

                'Separa i dati dell'autorizzazione scelto
                sData = SplitData(sData(posSw), "|"c)

                Return CChar(sData(6))
            Catch ex As Exception
                Return New Char
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Counts the '$'-separated entries. Split always yields at least one element, so an empty
    ''' software part counts as 1, "A$B" counts as 2, and a trailing '$' adds an empty entry.
    ''' </summary>
    Public ReadOnly Property getTotaleSw() As Integer
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(1), "$"c)

                Return CInt(sData.Length)
            Catch ex As Exception
                Return -1
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Counts the entries whose cleaned product code equals CodiceProdotto.
    ''' </summary>
    Public ReadOnly Property getTotaleSw(ByVal CodiceProdotto As String) As Integer
        Get
            Try
                Dim Totale As Integer = 0

                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(1), "$"c)
                For i As Integer = 0 To sData.Length - 1

                    'Separa i dati dell'autorizzazione scelto
                    Dim DatiSw As String() = SplitData(sData(i), "|"c)

                    If CleanData(DatiSw(0)) = CodiceProdotto Then
                        Totale += 1
                    End If

                Next

                Return Totale
            Catch ex As Exception
                Return -1
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns the zero-based position of the first entry whose cleaned code and major version both
    ''' equal the given strings. The comparison is on text, so "3" does not match "03". And
    ''' evaluates both sides, so an entry with a single field throws at DatiSw(1) and the whole
    ''' search returns -1.
    ''' </summary>
    Public ReadOnly Property getPosSw(ByVal CodiceProdotto As String, ByVal MaVer As String) As Integer
        Get
            Try
                Dim Totale As Integer = 0

                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(1), "$"c)
                For i As Integer = 0 To sData.Length - 1

                    'Separa i dati dell'autorizzazione scelto
                    Dim DatiSw As String() = SplitData(sData(i), "|"c)
                    For b As Integer = 0 To DatiSw.Length - 1
                        DatiSw(b) = CleanData(DatiSw(b))
                    Next


                    If DatiSw(0) = CodiceProdotto And DatiSw(1) = MaVer Then
                        Return CInt(i)
                    End If

                Next
            Catch ex As Exception
                Return -1
            End Try
        End Get
    End Property


    ''' <summary>
    ''' Length of the raw customer part, counting the '£' and '§' markers that CleanData would
    ''' change or drop.
    ''' </summary>
    Public ReadOnly Property getAllClienteDataLength() As Integer
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                Return sData(0).Length
            Catch ex As Exception
                Return -1
            End Try
        End Get
    End Property


    ''' <summary>
    ''' Raw length of the customer-name field, markers included.
    ''' </summary>
    Public ReadOnly Property getNominativoClienteLength() As Integer
        Get
            Try
                'Recupera i dati dalla chiave
                Dim sData As String() = SplitData(ReadKeyData(), "#"c)

                'Separa i dati del cliente dagli altri
                sData = SplitData(sData(0), "|"c)

                Return sData(0).Length
            Catch ex As Exception
                Return -1
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Counts the characters of the software part other than Chr(0). There is no Try here, so when
    ''' the data has no '#' (including the "" returned after a failed read), sData(1) throws to the
    ''' caller.
    ''' </summary>
    Public ReadOnly Property getAllSwLength() As Integer
        Get
            'Recupera i dati dalla chiave
            Dim sData As String() = SplitData(ReadKeyData(), "#"c)

            'Separa i dati di tutti gli SW
            Dim charData() As Char = sData(1).ToCharArray
            Dim sValue As String = ""
            For Each c As Char In charData
                If c <> Chr(0) Then sValue &= CType(c, String)
            Next

            Return sValue.Length
        End Get
    End Property

    ''' <summary>
    ''' Last error message recorded by any failing driver call.
    ''' </summary>
    Public ReadOnly Property ErrState() As String
        Get
            Return ErrX
        End Get
    End Property

#End Region

#Region "Sub e Funzioni"

    ''' <summary>
    ''' Writes each byte as two uppercase hex digits, in array order. Nothing or an empty array
    ''' gives "".
    ''' </summary>
    Private Function ToHex(ByVal ba As Byte()) As String
        If ba Is Nothing OrElse ba.Length = 0 Then
            Return ""
        End If

        Dim [String] As StringBuilder = New StringBuilder

        For Each C As Byte In ba
            [String].Append(String.Format("{0:X2}", C))
        Next C

        Return [String].ToString()
    End Function

    ''' <summary>
    ''' Splits on one character and keeps empty pieces. Consecutive separators therefore produce
    ''' empty strings, and the result always has at least one element.
    ''' </summary>
    Function SplitData(ByVal sString As String, ByVal sSplit As Char) As String()
        Dim Str As String = sString
        Dim Cha(0) As Char
        Cha(0) = sSplit
        Dim arrData() As String = Str.Split(Cha)

        Return arrData
    End Function

    ''' <summary>
    ''' Decodes stored text: '£' stands for a space and '§' is dropped, so "AB£CD§§" becomes "AB
    ''' CD".
    ''' </summary>
    Private Function CleanData(ByVal data As String) As String
        data = data.Replace("£", " ")
        data = data.Replace("§", "")
        Return data
    End Function

    ''' <summary>
    ''' Reads a ddMMyy string and parses it with CDate as "dd/MM/yy", so the day/month order and the
    ''' two-digit year follow the current culture. For example, "311224" becomes "31/12/24". Input
    ''' shorter than six characters throws from Substring, which the callers catch.
    ''' </summary>
    Private Function toDate(ByVal sDate As String) As Date
        Dim sDay As String = sDate.Substring(0, 2)
        Dim sMonth As String = sDate.Substring(2, 2)
        Dim sYear As String = sDate.Substring(4, 2)

        Return CDate(sDay & "/" & sMonth & "/" & sYear)
    End Function

    ''' <summary>
    ''' Encodes text for storage: trims it, then turns every remaining space into '£', which
    ''' CleanData turns back. For example, " AB CD " becomes "AB£CD".
    ''' </summary>
    Public Function DeleteSpaces(ByVal sText As String) As String
        sText = sText.Trim
        sText = sText.Replace(" ", "£")

        Return sText
    End Function

#End Region

End Class


''' <summary>
''' Immutable holder for one software entry as decoded by getSw. MaVer and MinVer are held as
''' strings even though their fields carry an i prefix.
''' </summary>
Public Class HwKeySwData
    Private sCodiceProdotto As String
    Private iMaVer As String
    Private iMinVer As String
    Private dDataFineValidita As Date
    Private iMaxAperture As Integer
    Private iAperture As Integer
    Private cTipoSw As Char

    Public Sub New(ByVal CodiceProdotto As String, ByVal MaVer As String, ByVal MinVer As String, _
                   ByVal DataFineValidita As Date, ByVal MaxAperture As Integer, ByVal Aperture As Integer, _
                   ByVal TipoSw As Char)
        sCodiceProdotto = CodiceProdotto
        iMaVer = MaVer
        iMinVer = MinVer
        dDataFineValidita = DataFineValidita
        iMaxAperture = MaxAperture
        iAperture = Aperture
        cTipoSw = TipoSw
    End Sub

    Public ReadOnly Property getCodiceProdotto() As String
        Get
            Return sCodiceProdotto
        End Get
    End Property

    Public ReadOnly Property getMaVer() As String
        Get
            Return iMaVer
        End Get
    End Property

    Public ReadOnly Property getMinVer() As String
        Get
            Return iMinVer
        End Get
    End Property

    Public ReadOnly Property getDataFineValidita() As Date
        Get
            Return dDataFineValidita
        End Get
    End Property

    Public ReadOnly Property getMaxAperture() As Integer
        Get
            Return iMaxAperture
        End Get
    End Property

    Public ReadOnly Property getAperture() As Integer
        Get
            Return iAperture
        End Get
    End Property

    Public ReadOnly Property getTipoSw() As Char
        Get
            Return cTipoSw
        End Get
    End Property
End Class
