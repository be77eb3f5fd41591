''' <summary>
''' One line of HISTAFA.TXT (leave history) as fImporta reads it: its 74 fields split at ";" and
''' trimmed, C001 the first. They are variable-length, as the import's length checks need them.
''' </summary>
Public Structure HISTAFA
    Public C001, C002, C003, C004, C005, C006, C007, C008, C009, C010 As String
    Public C011, C012, C013, C014, C015, C016, C017, C018, C019, C020 As String
    Public C021, C022, C023, C024, C025, C026, C027, C028, C029, C030 As String
    Public C031, C032, C033, C034, C035, C036, C037, C038, C039, C040 As String
    Public C041, C042, C043, C044, C045, C046, C047, C048, C049, C050 As String
    Public C051, C052, C053, C054, C055, C056, C057, C058, C059, C060 As String
    Public C061, C062, C063, C064, C065, C066, C067, C068, C069, C070 As String
    Public C071, C072, C073, C074 As String
End Structure
