''' <summary>
''' Maps each command of CommandListEnumeration to a fixed byte array and to the unit that receives
''' it, the terminal or the card. CardTerminal.Request takes a command value, looks up both through
''' the two shared properties and hands them to the driver call. Both properties switch over the
''' same nine values and throw for any other value, so a new enum member needs a case in each.
''' </summary>
Public Class CommandCollection

    Public Enum CommandListEnumeration
        ResetCT
        InsertCard
        RemoveCard
        SelectKVK
        SelectEGK
        ReadKVK
        ReadEGK1
        ReadEGK2
        RemoveData
    End Enum

    ''' <summary>
    ''' Request passes CInt(dest) to the driver as its destination address, so ICC goes out as 0 and
    ''' CT as 1; reordering these members changes what is sent.
    ''' </summary>
    Public Enum CommandDestination
        ICC 'Chipcard
        CT  'Cardterminal
    End Enum

    ''' <summary>
    ''' Command returns these arrays themselves, not copies. When Request repeats a call, it writes
    ''' the length received so far into elements 2 and 3 of the same array, and that change stays in
    ''' the shared field for later requests. Every array has at least four elements, so those
    ''' indexes exist.
    ''' </summary>
    Private Shared cmdReset As Byte() = {32, 17, 0, 0, 0}
    Private Shared cmdInsert As Byte() = {32, 18, 1, 0, 1, 1}
    Private Shared cmdRemove As Byte() = {32, 21, 1, 0, 1, 1}
    Private Shared cmdSelectKVK As Byte() = {0, 164, 4, 0, 6, 210, 118, 0, 0, 1, 1}
    Private Shared cmdSelectEGK As Byte() = {0, 164, 4, 12, 6, 210, 118, 0, 0, 1, 2}
    Private Shared cmdReadKVK As Byte() = {0, 176, 0, 0, 0}
    Private Shared cmdReadEGK1 As Byte() = {0, 176, 129, 0, 0, 0, 0}
    Private Shared cmdReadEGK2 As Byte() = {0, 176, 130, 0, 0, 0, 0}
    Private Shared cmdRemoveData As Byte() = {0, &HE, 0, 0}

    ''' <summary>
    ''' Friend keeps other assemblies from creating instances; every member is Shared anyway.
    ''' </summary>
    Friend Sub New()
    End Sub

    Public Shared ReadOnly Property Command(ByVal cmd As CommandCollection.CommandListEnumeration) As Byte()
        Get
            Select Case cmd
                Case CommandListEnumeration.InsertCard
                    Return cmdInsert
                Case CommandListEnumeration.ReadEGK1
                    Return cmdReadEGK1
                Case CommandListEnumeration.ReadEGK2
                    Return cmdReadEGK2
                Case CommandListEnumeration.ReadKVK
                    Return cmdReadKVK
                Case CommandListEnumeration.RemoveCard
                    Return cmdRemove
                Case CommandListEnumeration.ResetCT
                    Return cmdReset
                Case CommandListEnumeration.SelectEGK
                    Return cmdSelectEGK
                Case CommandListEnumeration.SelectKVK
                    Return cmdSelectKVK
                Case CommandListEnumeration.RemoveData
                    Return cmdRemoveData
                ' Reached only by a value outside the nine members, such as an Integer 9 cast to
                ' the enum.
                Case Else
                    Throw New Exception("Nicht implementiert: DefaultTarget." + cmd.ToString)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' ResetCT, InsertCard and RemoveCard go to the terminal; all other commands go to the card.
    ''' </summary>
    Public Shared ReadOnly Property DefaultTarget(ByVal cmd As CommandCollection.CommandListEnumeration) As CommandCollection.CommandDestination
        Get
            Select Case cmd
                Case CommandListEnumeration.InsertCard
                    Return CommandDestination.CT
                Case CommandListEnumeration.ReadEGK1
                    Return CommandDestination.ICC
                Case CommandListEnumeration.ReadEGK2
                    Return CommandDestination.ICC
                Case CommandListEnumeration.ReadKVK
                    Return CommandDestination.ICC
                Case CommandListEnumeration.RemoveCard
                    Return CommandDestination.CT
                Case CommandListEnumeration.ResetCT
                    Return CommandDestination.CT
                Case CommandListEnumeration.SelectEGK
                    Return CommandDestination.ICC
                Case CommandListEnumeration.SelectKVK
                    Return CommandDestination.ICC
                Case CommandListEnumeration.RemoveData
                    Return CommandDestination.ICC
                Case Else
                    Throw New Exception("Nicht implementiert: DefaultTarget." + cmd.ToString)
            End Select
        End Get
    End Property

End Class
