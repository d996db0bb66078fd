Public Class AlarmForm

    'Alarm start and alarm time
    Public date1 As Date
    Public date2 As Date

    'Song for the Play Song action
    Public SongPath As String

End Class
