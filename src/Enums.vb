''' <summary>
''' The state frmMain keeps in one field: the edition the stored licence gives (the Baud names are
''' the same editions under the names the missed-call read uses), and the class of the message
''' to send.
''' </summary>
Friend Enum ModemState
    Normal
    None
    Basic
    Standard
    Professional
    Enterprise
    Corporate
    Ultimate
    Flash
    FlashUnicode
    Unknown = None
    Baud110 = Basic
    Baud300 = Standard
    Baud1200 = Professional
    Baud2400 = Enterprise
    Baud9600 = Corporate
    Baud19200 = Ultimate
End Enum

''' <summary>
''' The list a sort or a delete acts on.
''' </summary>
Friend Enum ListCommand
    Unsent
    Sent
    Failed
    Outbox
    Keywords
    MissedCalls
    Schedules
    AddressBook
    Groups
    Inbox
End Enum

Friend Enum EditMode
    Add
    Edit
End Enum
