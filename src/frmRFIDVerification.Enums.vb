Partial Public Class frmRFIDVerification
    Inherits System.Windows.Forms.Form

    Protected Enum RunModes
        ''' <summary>
        ''' An unassigned RunModes field is 0, so it starts as Idle; keep Idle at zero.
        ''' </summary>
        Idle = 0                 'Application idle
        WaitingForRunNbr = 1     'Waiting to receive a Run number (Host tells us)
        ReadyToReadTags = 2      'We got the Run number but are not ready to read tags (Button, Barcode Scan or Host Command tell us go to scan)
        TagInitialization = 3    'We have tags to read only 1 no more. That's the way it works to make Trip a Tag.
        ReadTags = 4             'We are reading tags
        KillTags = 5             'Kill mode to change the EPC.
        ReadTagForKill = 6       'Read Tag with UserMemory 16B
        Verify = 7               'A run is loaded and read tags are verified against it
    End Enum

    ''' <summary>
    ''' This enum group errors from being added to the lvMultiTags Listview and to ensure existing errors
    ''' are not overwritten by lower priority errors.
    ''' </summary>
    Protected Enum AndonError
        ''' <summary>
        ''' None must stay 0, because that is the value of an AndonError that was never set. Each
        ''' member has an explicit number, so reordering these lines does not change any member's
        ''' value.
        ''' </summary>
        None = 0
        IncorrectDoor = 1
        TagReRead = 2
        MultipleTags = 3
        TagError = 4
        BlankTag = 5
        ' Andon reasons an operator raises
        Material_Hold = 6
        Production_Delayed = 7
        No_shipping_documents = 8
        Process_Complete = 9
        Quality_Hold = 10
    End Enum

End Class
