Public Class Dictionary_Event_Custom
End Class
Public Class Dictionary_Event_CGrid
End Class
