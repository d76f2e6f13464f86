''' <summary>
''' Record of one email address, its sending result and any exception raised.
''' </summary>
Friend Class NoteInfo
    Friend Email As String
    Friend Result As SendingNoteType
    Friend Exception As Exception
End Class
