' Stand-in for the hashing library that swKey imports (namespace Encryption).
' Written from swKey's calls only: Data, Hash with Provider.MD5, Calculate, Value, ToHex.
' The hash is real MD5 from System.Security.Cryptography.
Imports System.Security.Cryptography
Imports System.Text

Namespace Encryption

    Public Class Data
        Private ReadOnly mBytes As Byte()

        Public Sub New(ByVal text As String)
            mBytes = Encoding.UTF8.GetBytes(text)
        End Sub

        Public Sub New(ByVal bytes As Byte())
            mBytes = bytes
        End Sub

        Public ReadOnly Property Bytes() As Byte()
            Get
                Return mBytes
            End Get
        End Property

        Public ReadOnly Property ToHex() As String
            Get
                Dim sb As New StringBuilder
                For Each b As Byte In mBytes
                    sb.Append(b.ToString("X2"))
                Next
                Return sb.ToString
            End Get
        End Property
    End Class

    Public Class Hash
        Public Enum Provider
            MD5
        End Enum

        Private mValue As Data

        Public Sub New(ByVal p As Provider)
        End Sub

        ' Hashes the data followed by the salt.
        Public Function Calculate(ByVal d As Data, ByVal salt As Data) As Data
            Dim all(d.Bytes.Length + salt.Bytes.Length - 1) As Byte
            d.Bytes.CopyTo(all, 0)
            salt.Bytes.CopyTo(all, d.Bytes.Length)
            Using h As MD5 = MD5.Create()
                mValue = New Data(h.ComputeHash(all))
            End Using
            Return mValue
        End Function

        Public ReadOnly Property Value() As Data
            Get
                Return mValue
            End Get
        End Property
    End Class

End Namespace
