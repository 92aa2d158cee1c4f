''' <summary>
''' None comes first, so it is 0 and the value an unset InPrintKind holds. Member order fixes each
''' number.
''' </summary>
Public Enum InPrintKind
    None
    ''' <summary> 롤타입 프린터 </summary>
    Roll
    ''' <summary> 점 프린터 </summary>
    Dot
    ''' <summary> USB 롤타입 프린터 </summary>
    RollUSB
    ''' <summary> 점 프린터 </summary>
    DotAll
    ''' <summary> USB 롤타입 </summary>
    RollUSB_meldanor
End Enum
