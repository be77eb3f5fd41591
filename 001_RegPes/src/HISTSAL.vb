''' <summary>
''' One line of HISTSAL.TXT (salary history) as fImporta reads it: its 20 fields split at ";" and
''' trimmed, C001 the first. They are variable-length, as the import's length checks need them.
''' </summary>
Public Structure HISTSAL
    Public C001 As String
    Public C002 As String
    Public C003 As String
    Public C004 As String
    Public C005 As String
    Public C006 As String
    Public C007 As String
    Public C008 As String
    Public C009 As String
    Public C010 As String
    Public C011 As String
    Public C012 As String
    Public C013 As String
    Public C014 As String
    Public C015 As String
    Public C016 As String
    Public C017 As String
    Public C018 As String
    Public C019 As String
    Public C020 As String
End Structure
