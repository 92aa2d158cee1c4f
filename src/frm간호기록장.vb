' The nursing record sheet (간호기록장), whose members 진료수정이력조회 imports.
Public Class frm간호기록장
    Inherits Form
End Class
