''' <summary>
''' Two text box kinds: Cc is 0 and Special is 1.
''' </summary>
Public Enum LegacyFontTextBoxType
    Cc
    Special
End Enum
