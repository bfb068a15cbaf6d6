' Checks whether a product is licensed, either by a serial verified through swKey.ReadSw or by a
' record on a hardware key read through hwKey.ReadHw. The hwKey.ReadHw reader is built with two
' strings that TrLBL and TrPWD assemble from character codes. IsSoftwareRegistered copies its
' inputs into instance fields and chooses one of three paths, based on CheckHK and on whether a
' name and serial were supplied: serial only, hardware key only, or serial with a hardware
' fallback. Errors are thrown and caught inside it, so callers only get False, while messages
' collect in the shared Errx that ErrState reports.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Convert
Imports System.Math
Imports System.Globalization.CultureInfo
Imports System.Threading.Thread


Public Class RegSw

    ''' <summary>
    ''' Inputs of the last IsSoftwareRegistered call, and TipoSw is the product type that the
    ''' successful path read from the serial or the key.
    ''' </summary>
    Private lSwKey As String = ""
    Private lCliName As String = ""
    Private lSwName As String = ""
    Private lSwMaVer As String = ""
    Private lCheckHk As Boolean = True
    Private lPosSw As Integer = 0
    Private TipoSw As String = ""

    ''' <summary>
    ''' Shared by every RegSw instance and only ever appended to, so messages from all instances and
    ''' calls build up in one string.
    ''' </summary>
    Private Shared Errx As String

    ' chiavi Software
    Private SWKEY As New swKey.ReadSw

    ' hardware Key
    Private HWKEY As New hwKey.ReadHw(TrLBL(2009).ToUpper, TrPWD(2009).ToUpper)

    Private hk_SwName As String
    Private hk_Maver As String

    ''' <summary>
    ''' Returns False only if converting the literal "1" with CInt throws under the current thread
    ''' culture.
    ''' </summary>
    Private Function TestCInt() As Boolean
        Dim ris As Boolean = True

        Try
            Dim x As Integer = CInt("1")
        Catch ex As Exception
            ris = False
        End Try
        Return ris
    End Function

    ''' <summary>
    ''' Returns -1 both when the key reader throws, with the message added to Errx, and whenever
    ''' getPosSw itself returns -1; callers treat -1 as "not on the key".
    ''' </summary>
    Private Function FindSWonKey(ByVal SwName As String, ByVal MaVer As String) As Integer

        Dim pos As Integer = -1

        Try
            pos = HWKEY.getPosSw(SwName, MaVer)
        Catch ex As Exception
            Errx &= " - " & ex.Message
        End Try
        Return pos

    End Function

    ''' <summary>
    ''' Builds the string from Chr of fixed differences; the only stepper-based term subtracts
    ''' stepper again, so the result is the same for any stepper value, and any failure yields an
    ''' empty string.
    ''' </summary>
    Private Function TrLBL(ByVal stepper As Integer) As String
        Dim lbl As String = ""

        Try
            Const c1 As Integer = 109
            Const c2 As Integer = 144
            Const c3 As Integer = 162
            Const c4 As Integer = 171
            Const c5 As Integer = 205
            Const c6 As Integer = 220
            Const c7 As Integer = 251
            Const c8 As Integer = 269
            Const c9 As Integer = 301
            Const c10 As Integer = 318
            Const c11 As Integer = 277
            Const c29 As Integer = 221

            Const c12 As Integer = 69
            Const c13 As Integer = 140
            Const c14 As Integer = 170
            Const c15 As Integer = 196
            Const c16 As Integer = 197
            Const c17 As Integer = 184
            Const c18 As Integer = 248
            Const c19 As Integer = 275
            Const c20 As Integer = 297
            Const c21 As Integer = 258

            Dim c22 As Integer = 98 + stepper
            Dim c23 As Integer = 104 + stepper
            Dim c24 As Integer = 120 + stepper
            Dim c25 As Integer = 101 + stepper
            Dim c26 As Integer = 105 + stepper
            Dim c27 As Integer = 111 + stepper
            Dim c28 As Integer = 117 + stepper
            lbl = lbl & Chr(c13 - 40) & Chr(c21 - 210) & Chr(c11 - 220) & Chr(c23 - stepper) & Chr(c20 - 190) & Chr(c9 - 180) & Chr(c4 - 70) & Chr(c8 - 160) & Chr(c14 - 60) & Chr(c10 - 200)
        Catch ex As Exception
            lbl = ""
        End Try
        Return lbl
    End Function

    ''' <summary>
    ''' Built the same way as TrLBL, with stepper cancelling out; the field initializer uppercases
    ''' the result before passing it to the key reader.
    ''' </summary>
    Private Function TrPWD(ByVal stepper As Integer) As String
        Dim pwd As String = ""

        Try
            Const c1 As Integer = 109
            Const c2 As Integer = 144
            Const c3 As Integer = 162
            Const c4 As Integer = 171
            Const c5 As Integer = 205
            Const c6 As Integer = 220
            Const c7 As Integer = 251
            Const c8 As Integer = 269
            Const c9 As Integer = 301
            Const c10 As Integer = 318
            Const c11 As Integer = 277
            Const c29 As Integer = 221

            Const c12 As Integer = 69
            Const c13 As Integer = 140
            Const c14 As Integer = 170
            Const c15 As Integer = 196
            Const c16 As Integer = 197
            Const c17 As Integer = 184
            Const c18 As Integer = 248
            Const c19 As Integer = 275
            Const c20 As Integer = 297
            Const c21 As Integer = 258

            Dim c22 As Integer = 98 + stepper
            Dim c23 As Integer = 104 + stepper
            Dim c24 As Integer = 120 + stepper
            Dim c25 As Integer = 101 + stepper
            Dim c26 As Integer = 105 + stepper
            Dim c27 As Integer = 111 + stepper
            Dim c28 As Integer = 117 + stepper
            pwd = pwd & Chr(c24 - stepper) & Chr(c20 - 190) & Chr(c21 - 210) & Chr(c12 - 20) & Chr(c20 - 190) & Chr(c16 - 100) & Chr(c5 - 90) & Chr(c2 - 30) & Chr(c15 - 80)
        Catch ex As Exception
            pwd = ""
        End Try
        Return pwd
    End Function

    Public Function IsSoftwareRegistered(ByRef UserName As String, ByVal Serial As String, _
                                         ByVal SwName As String, _
                                         ByVal SWMajorVer As String, _
                                         ByVal SWMinorVer As String, _
                                         ByVal CheckHK As Boolean) As Boolean
        ' Stands for a space inside the customer name stored on the hardware key, for example
        ' "AB§CD$$" becomes "AB CD" after trimming and replacing below.
        Dim genericSpaceMark As Char = "§"

        ' inizializza dati
        lCliName = UserName
        lSwKey = Serial
        lSwName = SwName
        lSwMaVer = SWMajorVer
        lCheckHk = CheckHK

        Dim isOK As Boolean = False

        ' When CInt fails under the current culture, the thread is switched to it-IT with "." as
        ' decimal and "," as group separator; the change stays on the thread after this call
        ' returns.
        If TestCInt() = False Then
            Dim culture As New System.Globalization.CultureInfo("it-IT", False)
            culture.NumberFormat.NumberGroupSeparator = ","
            culture.NumberFormat.NumberDecimalSeparator = "."
            CurrentThread.CurrentCulture = culture
        End If

        Try
            ' test sull'ingresso
            If lSwName = "" OrElse lSwMaVer = "" Then Throw New Exception("Dati registrazione - comunicare nome software, versione, patch - Errore Ax001")

            ' CheckHK False allows only the serial; True uses the hardware key when name or serial
            ' is empty, otherwise it tries the serial first and falls back to the key.
            Select Case lCheckHk
                Case Is = False
                    ' software key verification
                    If lCliName = "" Or lSwKey = "" Then Throw New Exception("SWKEY - inserire nome utente e/o seriale - Errore Hx001")
                    ' The major version must be numeric on every path, and name and serial are
                    ' uppercased before verification while the user name is passed unchanged.
                    If IsNumeric(lSwMaVer) Then
                        If SWKEY.VerifySN(lCliName, lSwName.ToUpper, lSwMaVer, lSwKey.ToUpper) Then
                            TipoSw = SWKEY.getTipoSw
                            isOK = True
                        Else
                            Throw New Exception("SWKEY - Nome utente e/o seriale incorretti - Errore Ix001")
                        End If
                    Else
                        Throw New Exception("SWKEY - Dati non corretti - Errore Jx001")
                    End If
                Case Is = True
                    Dim PosSw As Integer = -1
                    Dim keySwName As String = ""
                    Dim keyMaVer As String = ""
                    ' check hk
                    If lCliName = "" Or lSwKey = "" Then
                        ' verifica hk
                        If lSwName = "" Or lSwMaVer = "" Then Throw New Exception("SWKEY/HWKEY - Mancano sia i dati di registrazione sia la chiave hardware - Errore Bx001")
                        If IsNumeric(lSwMaVer) Then
                            ' trova posizione
                            PosSw = FindSWonKey(lSwName, lSwMaVer)
                            ' Only -1 counts as failure here; any other position is used directly
                            ' to read the product record.
                            If PosSw = -1 Then Throw New Exception("HWKEY - Impossibile leggere la chiave - ERRORE Ax002")
                            ' sono stati passati i dati
                            keySwName = HWKEY.getCodiceProdotto(PosSw)
                            keyMaVer = HWKEY.getMajorVer(PosSw)
                            TipoSw = HWKEY.getTipoSw(PosSw)
                            'verifica codici software
                            If keySwName = lSwName And keyMaVer = lSwMaVer Then
                                'verifica utente
                                lCliName = HWKEY.getNominativoCliente(False).Trim("$"c)
                                lCliName = lCliName.Replace(genericSpaceMark, " "c)
                                ' UserName is ByRef, so on the hardware path the caller receives
                                ' the name stored on the key in place of what it passed.
                                UserName = lCliName
                                isOK = True
                            Else
                                Throw New Exception("HWKEY - dati della chiave errati - Errore Cx001")
                            End If
                        Else
                            Throw New Exception("HWKEY - dati della chiave errati - Errore Dx001")
                        End If
                    Else
                        ' verifica sk
                        If IsNumeric(lSwMaVer) Then
                            If SWKEY.VerifySN(lCliName, lSwName.ToUpper, lSwMaVer, lSwKey.ToUpper) Then
                                TipoSw = SWKEY.getTipoSw
                                isOK = True
                            Else
                                ' verifica
                                PosSw = FindSWonKey(lSwName, lSwMaVer)
                                If PosSw = -1 Then Throw New Exception("HWKEY - Impossibile leggere la chiave - ERRORE Ax002")
                                ' sono stati passati i dati
                                keySwName = HWKEY.getCodiceProdotto(PosSw)
                                keyMaVer = HWKEY.getMajorVer(PosSw)
                                TipoSw = HWKEY.getTipoSw(PosSw)
                                'verifica codici software
                                If keySwName = lSwName And keyMaVer = lSwMaVer Then
                                    'verifica utente
                                    lCliName = HWKEY.getNominativoCliente(False).Trim("$"c)
                                    lCliName = lCliName.Replace(genericSpaceMark, " "c)
                                    UserName = lCliName
                                    isOK = True
                                Else
                                    Throw New Exception("HWKEY - dati della chiave errati - Errore Fx001")
                                End If
                            End If
                        Else
                            Throw New Exception("SWKEY - Dati non corretti - Errore Gx001")
                        End If
                    End If
            End Select

        Catch ex As Exception
            ' Every exception thrown above ends here, so the method returns False instead of
            ' throwing and the reason is only available through ErrState.
            Errx &= " - " & ex.Message
            isOK = False
        End Try

        Return isOK
    End Function

    ''' <summary>
    ''' After a successful hardware check this holds the key's name, otherwise the name the caller
    ''' passed.
    ''' </summary>
    Friend ReadOnly Property getNomeUtente() As String
        Get
            Return lCliName
        End Get
    End Property

    Public ReadOnly Property VerifySwType() As String
        Get
            Return TipoSw
        End Get
    End Property

    ''' <summary>
    ''' Looks up the type directly on the hardware key without running IsSoftwareRegistered; on
    ''' failure it returns an empty string and appends the key reader's error state, not the thrown
    ''' message.
    ''' </summary>
    Friend ReadOnly Property VerifySwType(ByVal swName As String, ByVal maVer As String) As String
        Get
            Dim res As String = ""

            Try
                Dim PosSw As Integer = FindSWonKey(swName, maVer)
                If Not PosSw = -1 Then
                    res = HWKEY.getTipoSw(PosSw)
                Else
                    Throw New Exception("HWKEY - Dati non corretti - Errore Kx001")
                End If
            Catch ex As Exception
                Errx &= " - " & HWKEY.ErrState
            End Try
            Return res
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when Errx is empty; otherwise each read appends the current SWKEY and HWKEY
    ''' error states to Errx again before returning it, and RegType is not used.
    ''' </summary>
    Public ReadOnly Property ErrState(Optional ByVal RegType As Integer = -1) As String
        Get
            If Errx <> "" Then
                ' aggiorna dopo errore
                If SWKEY.ERRstate <> "" Then Errx &= " - " & SWKEY.ERRstate
                If HWKEY.ErrState <> "" Then Errx &= " - " & HWKEY.ErrState
                Return Errx
            End If
        End Get
    End Property
End Class
