Imports Microsoft.Win32

Namespace Org.Mentalis.Utilities

    ''' <summary>
    ''' Registers (Create) or unregisters (Remove) a document extension for this program under
    ''' HKEY_CLASSES_ROOT, from the description held in a FileType.
    ''' </summary>
    Friend Class FileAssociation

        ''' <summary>
        ''' All settings live in this one FileType. Its two command lists start empty so AddCommand
        ''' can append at once; the class keeps no other state.
        ''' </summary>
        Private ft As New FileType With {.Commands = New CommandList With {.Captions = New ArrayList, .Commands = New ArrayList}}

        Public Property Extension() As String
            Get
                Return ft.Extension
            End Get
            Set(ByVal value As String)
                ft.Extension = value
            End Set
        End Property

        Public Property ContentType() As String
            Get
                Return ft.ContentType
            End Get
            Set(ByVal value As String)
                ft.ContentType = value
            End Set
        End Property

        Public Property FullName() As String
            Get
                Return ft.FullName
            End Get
            Set(ByVal value As String)
                ft.FullName = value
            End Set
        End Property

        Public Property ProperName() As String
            Get
                Return ft.ProperName
            End Get
            Set(ByVal value As String)
                ft.ProperName = value
            End Set
        End Property

        Public Property IconPath() As String
            Get
                Return ft.IconPath
            End Get
            Set(ByVal value As String)
                ft.IconPath = value
            End Set
        End Property

        Public Property IconIndex() As Short
            Get
                Return ft.IconIndex
            End Get
            Set(ByVal value As Short)
                ft.IconIndex = value
            End Set
        End Property

        ''' <summary>
        ''' Captions and Commands are parallel lists. Only this method grows them, always together,
        ''' so index i in one always matches index i in the other, which Create relies on.
        ''' </summary>
        Public Sub AddCommand(ByVal caption As String, ByVal command As String)
            ft.Commands.Captions.Add(caption)
            ft.Commands.Commands.Add(command)
        End Sub

        ''' <summary>.ext names the ProperName class, which holds the description, icon and verbs.</summary>
        Public Sub Create()
            ' CreateSubKey opens the key if it already exists, so calling Create again overwrites
            ' the values without failing.
            Using ext As RegistryKey = Registry.ClassesRoot.CreateSubKey("." & ft.Extension)
                ext.SetValue("", ft.ProperName)
                ext.SetValue("Content Type", ft.ContentType)
            End Using
            Using cls As RegistryKey = Registry.ClassesRoot.CreateSubKey(ft.ProperName)
                cls.SetValue("", ft.FullName)
                ' DefaultIcon is written only when an icon path is set. Its value is the path, a
                ' comma, then IconIndex: path "app.exe" with index 2 gives "app.exe,2".
                If ft.IconPath <> "" Then
                    Using ico As RegistryKey = cls.CreateSubKey("DefaultIcon")
                        ico.SetValue("", ft.IconPath & "," & ft.IconIndex)
                    End Using
                End If
                ' Each caption becomes a verb key under shell. Its command key's default value is
                ' the command line stored at the same index. For example, caption "open" gives the
                ' key shell\open\command.
                For i As Integer = 0 To ft.Commands.Captions.Count - 1
                    Using cmd As RegistryKey = cls.CreateSubKey("shell\" & ft.Commands.Captions(i) & "\command")
                        cmd.SetValue("", ft.Commands.Commands(i))
                    End Using
                Next
            End Using
        End Sub

        Public Sub Remove()
            ' With throwOnMissingSubKey False, a missing key is skipped instead of raising an
            ' error. Remove can therefore run even when nothing was registered. It deletes the two
            ' trees Create writes.
            Registry.ClassesRoot.DeleteSubKeyTree("." & ft.Extension, False)
            Registry.ClassesRoot.DeleteSubKeyTree(ft.ProperName, False)
        End Sub

    End Class

End Namespace
