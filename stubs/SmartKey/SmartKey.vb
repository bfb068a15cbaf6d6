' Stand-in for the driver of the SmartKey licence dongle (namespace Eutron.SMARTKEY), used by hwKey.
' A device is not rebuilt: this plain stand-in answers every command with status -1
' ("no key present"), as on a machine with no dongle. It never reports a key.
Namespace Eutron.SMARTKEY

    Public Enum SK_COMMANDS As Short
        LOCATING_MODE = 108
        SCRAMBLING_MODE = 110
        READING_MODE = 114
    End Enum

    Public Class SKEYDRV
        Public Structure SKEY_DATA
            Public lpt As Short
            Public command As SK_COMMANDS
            Public status As Short
            Public label As Byte()
            Public password As Byte()
            Public data As Byte()
            Public ext_data As Byte()
        End Structure

        Public Shared Sub msclink(ByRef key As SKEY_DATA)
            key.status = -1
            key.lpt = 0
        End Sub
    End Class

End Namespace
