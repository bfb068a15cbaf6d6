Imports Encryption

''' <summary>
''' Checks a serial number against an MD5 hash of a registration name combined with either a hashing
''' key or a software name and major version. The fields keep constructor inputs for the
''' parameterless check.
''' </summary>
Public Class ReadSw
    Private lRegName As String = ""
    Private lSwName As String = ""
    Private lSwMaVer As String = ""
    Private lSN As String = ""
    Private lHashingKey As String = ""
    ''' <summary>
    ''' Holds the letters A to Z, one per software type, which are appended in turn when searching
    ''' for the serial's type.
    ''' </summary>
    Private tsArr(26) As Char
    ''' <summary>
    ''' Set only when the four-argument check finds a match, otherwise it stays Nothing.
    ''' </summary>
    Private TipoSw As Char = Nothing
    Private errX As String = ""

    'Approccio 'standard' (preferibile)
    Public Sub New(ByVal RegName As String, ByVal SwName As String, ByVal SwMaVer As String, ByVal SN As String)
        lRegName = RegName
        lSwName = SwName
        lSwMaVer = SwMaVer
        lSN = SN
        FilltsArr()
    End Sub


    ' Compatibilità con versione precedente
    Public Sub New(ByVal RegName As String, ByVal HashingKey As String, ByVal SN As String)
        lRegName = RegName
        lHashingKey = HashingKey
        lSN = SN
        FilltsArr()
    End Sub

    Public Sub New()
        FilltsArr()
    End Sub
    '##################################################################################################
    '##################################################################################################
    ' Metodo molto semplificato. Tenendo presente che il nuovo sistema ha solo 25 tipologie di sw oltre
    ' ad un codice che rappresentava l'espirazione confinato a 'Z' si può condensare il semplificare la 
    ' verifica dei seriali.
    Private Sub FilltsArr()
        ' Fills indexes 0 to 25 with consecutive letters, so index 2 holds 'C'.
        For i As Integer = 0 To 25
            tsArr(i) = Chr(Asc("A") + i)
        Next
    End Sub
    ''' <summary>
    ''' Hashes the stored registration name with the hashing key when one is set, otherwise with
    ''' name plus version, then compares the hex digest to the serial.
    ''' </summary>
    Private Function CompareSN() As Boolean
        Dim objDataReg As Data
        Dim objDataSN As Data
        Dim objHash As New Hash(Hash.Provider.MD5)
        objDataReg = New Data(lRegName)

        Try
            If lHashingKey <> "" Then
                objDataSN = New Data(lHashingKey)
                objHash.Calculate(objDataReg, objDataSN)

            Else
                objDataSN = New Data(lSwName & lSwMaVer)
                objHash.Calculate(objDataReg, objDataSN)
            End If

        Catch ex As Exception
            Return ""
        End Try

        ' Removing the separators lets a grouped serial such as "AB12-CD34" compare as "AB12CD34".
        If (String.Compare(lSN, "-") > 0) Then lSN = lSN.Replace("-", "") 'Toglie le eventuali separazioni
        If objHash.Value.ToHex = lSN Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Appends each type letter to name plus version and stops at the first match, recording that
    ''' letter. A serial built with suffix 'D' matches on the fourth pass.
    ''' </summary>
    Private Function CompareSN(ByVal RegName As String, ByVal SwName As String, ByVal SwMaVer As String, ByVal SN As String) As Boolean
        Dim objDataReg As Data
        Dim objDataSN As Data
        Dim objHash As New Hash(Hash.Provider.MD5)
        objDataReg = New Data(RegName)
        For i As Integer = 0 To 25
            objDataSN = New Data(SwName & SwMaVer & tsArr(i))
            Try
                objHash.Calculate(objDataReg, objDataSN)

            Catch ex As Exception
                ' A hashing failure on any pass ends the search with False instead of trying the
                ' later letters.
                CompareSN = False
                Exit Function
            End Try

            Dim ab As Integer = SN.IndexOf("-")
            ' Dashes are removed only when the first one sits after index 0.
            If (ab > 0) Then SN = SN.Replace("-", "") 'toglie eventuali separatori
            If objHash.Value.ToHex = SN Then
                TipoSw = tsArr(i)
                Return True
            End If

        Next

        Return False
    End Function


    ''' <summary>
    ''' Uses the values given to a constructor. After the parameterless constructor, every input is
    ''' empty.
    ''' </summary>
    Public ReadOnly Property VerifySN() As Boolean
        Get
            Return CompareSN()
        End Get
    End Property

    Public ReadOnly Property VerifySN(ByVal RegName As String, ByVal SwName As String, ByVal SwMaVer As String, ByVal SN As String) As Boolean
        Get
            Return CompareSN(RegName, SwName, SwMaVer, SN)
        End Get
    End Property

    ''' <summary>
    ''' Holds a letter only after the four-argument VerifySN has returned True.
    ''' </summary>
    Public ReadOnly Property getTipoSw() As Char
        Get
            Return TipoSw
        End Get
    End Property
    Public ReadOnly Property ERRstate() As String
        Get
            Return errX
        End Get
    End Property


End Class
