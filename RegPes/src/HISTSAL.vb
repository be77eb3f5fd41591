''' <summary>
''' One line of HISTSAL.TXT (salary history) as fImporta reads it: its 20 fields split at ";" and
''' trimmed, C001 the first. They are variable-length, as the import's length checks need them.
''' </summary>
Public Structure HISTSAL
    Public C001, C002, C003, C004, C005, C006, C007, C008, C009, C010 As String
    Public C011, C012, C013, C014, C015, C016, C017, C018, C019, C020 As String
End Structure
