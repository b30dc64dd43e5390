' Placeholder: filled in by the database work.
Public Module OleDb
End Module
