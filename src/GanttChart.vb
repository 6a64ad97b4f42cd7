' Placeholder: being written.
Public Class GanttChart
    Inherits Control
End Class
