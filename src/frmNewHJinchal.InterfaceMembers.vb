Imports ComPublic
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modCommon

' IPublicMainJin members the oriental screen has no control for: no roll print, no messages, no powder check,
' no dialysis order and no 교부 combo here.
Partial Public Class frmNewHJinchal
    Private ReadOnly WaitControl As New WaitControlLib(Me)

    ' What the start gives the screen before FirstSetting: its name (한방수납등록 is the one that is no consultation
    ' room: JINSU False) and the user.
    Friend Sub SetEntry(pgName As String, user As pelnodexVarSetup.clsVarSetup.userRecord)
        Me.PGNAME = pgName
        JINSU = pgName <> "한방수납등록"
        _currentUser = user
    End Sub

    <Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="LockWindowUpdate")>
    Private Shared Function NativeLockWindowUpdate(hWnd As IntPtr) As Boolean
    End Function
    ' Stops (hWnd) or restarts (IntPtr.Zero) the window's painting; Mono has no user32, so there it does nothing.
    Private Shared Function LockWindowUpdate(hWnd As IntPtr) As Boolean
        Try
            Return NativeLockWindowUpdate(hWnd)
        Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
            Return False
        End Try
    End Function

    ' Called by JrSet with the room's site and the date; nothing in the code tells what it loads, so it loads nothing.
    Private Sub NotReadingLoad(saup As String, ymd As String)
    End Sub

    Public Sub RollPrintObject(Roll() As RollJy) Implements IPublicMainJin.RollPrintObject
    End Sub
    Public Sub RollPrintDirect(Roll() As RollJy, pMethod As String) Implements IPublicMainJin.RollPrintDirect
    End Sub
    Public Sub InsertMessageSending(wJr As jrRecord, bsCode As String, ysCode As String, ysMyung As String, bCode As String, Optional minusTrue As Boolean = False, Optional Symd As String = "", Optional Eymd As String = "") Implements IPublicMainJin.InsertMessageSending
    End Sub
    Public Sub UpdateMessageSending(wJr As jrRecord, bsCode As String, ysCode As String, ysMyung As String, bCode As String, Optional minusTrue As Boolean = False, Optional Symd As String = "", Optional Eymd As String = "") Implements IPublicMainJin.UpdateMessageSending
    End Sub
    Public Property ChkPulvState As Boolean Implements IPublicMainJin.ChkPulvState
    Public ReadOnly Property buBCode As String Implements IPublicMainJin.buBCode
        Get
            Return ""
        End Get
    End Property
    Public Function CherbangIlsu(sGyobu As Integer) As Integer Implements IPublicMainJin.CherbangIlsu
        Return 0
    End Function

    ' True when an outside oral item's days overlap and the user answers No (the prescription stops).
    Public Function medDuplicate(wJr As jrRecord, tJy() As jyRecord, Ymd As String) As Boolean Implements IPublicMainJin.medDuplicate
        Dim medDup As Boolean = True, ch As Boolean = False
        For i = 0 To UBound(tJy)
            With tJy(i)
                If Trim(.hCode) = "03" And Trim(.mCode) = "10" And Trim(.Wecode) = "" And Trim(.Sungbun) <> "" Then
                    If medDuplicateCheck(wJr, Ymd, .yCode, .Myung, Mid(.Sungbun, 1, 4), Mid(.Sungbun, 7, 1), "") = False Then
                        medDup = False
                        Exit For
                    End If
                    ch = True
                End If
            End With
        Next
        If ch And medDup Then
            Return Msg(Format(Val(wJr.Ymd), "0000년 00월 00일") & " 의 원외처방 의약품중 내복약이 처방일수가 중복되었습니다.!!" & vbCrLf &
                       "그래도 계속 처방하시겠습니까?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, "") = DialogResult.No
        End If
        Return False
    End Function
End Class
