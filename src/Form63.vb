' Form63: read-only detail view of one student's absences; Form62 fills its labels and lesson grid, then shows it.
Public Class Form63

End Class
