Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

' The start: connects to the database named in suclient.ini beside the exe, loads the site settings and the user,
' and opens the screen named on the command line (mono melriLin.exe <screen> <user id>).
Public Module Program
    ' The screens the start can open, by the name given on the command line.
    Public ReadOnly Screens As New Dictionary(Of String, Func(Of Form)) From {
        {"퇴원심사", Function() New frmEMRReview()},
        {"한방진료실", Function()
                      Dim f As New frmNewHJinchal()
                      f.SetEntry("한방진료실", mUsrR)
                      f.FirstSetting()
                      Return f
                  End Function},
        {"진료실", Function()
                     Dim f As New frmNewJinchal With {.PGNAME = "진료실", .JINSU = True, .HANBANG = False, .Weibgu = "2", .mUsrR = mUsrR}
                     f.FirstSetting(True, "", "", "", "2")
                     Return f
                 End Function},
        {"EMR진료실", Function()
                         Dim f As New frmEMRJinchal With {.PGNAME = "EMR진료실", .JINSU = True, .Weibgu = "2", .UserRecord = mUsrR}
                         f.FirstSetting()
                         Return f
                     End Function}
    }

    <STAThread>
    Public Sub Main(args As String())
        Application.EnableVisualStyles()
        If args.Length < 2 Then
            Refuse("사용법: melriLin.exe <화면> <사용자 ID>" & vbCrLf & "화면: " & ScreenList())
            Return
        End If
        Connect()
        If Not LoadSession(args(1)) Then
            Refuse("등록되지 않은 사용자입니다: " & args(1))
            Return
        End If
        If Not Screens.ContainsKey(args(0)) Then
            Refuse("알 수 없는 화면입니다: " & args(0) & vbCrLf & "화면: " & ScreenList())
            Return
        End If
        Application.Run(Screens(args(0))())
    End Sub

    ' Opens myCon with the [DB] settings of suclient.ini.
    Public Sub Connect()
        Dim ini As String = BasePath & "\suclient.ini"
        myCon = New MySqlConnection($"Server={IniFile_Read(ini, "DB", "Server")};Port={IniFile_Read(ini, "DB", "Port")};" &
                                    $"Uid={IniFile_Read(ini, "DB", "User")};Pwd={IniFile_Read(ini, "DB", "Password")};" &
                                    "CharSet=utf8mb4;SslMode=None;Convert Zero Datetime=True;Allow User Variables=True")
        myCon.Open()
    End Sub

    ' Loads WSREC/WKSREC and the user mUsrR; False when the user id is unknown.
    Public Function LoadSession(userId As String) As Boolean
        SiteSettingsLoad()
        mUsrR = UserLoad(userId)
        Return Not String.IsNullOrEmpty(mUsrR.ID)
    End Function

    Private Function ScreenList() As String
        Return If(Screens.Count = 0, "(없음)", String.Join(", ", Screens.Keys))
    End Function

    Private Sub Refuse(message As String)
        Console.Error.WriteLine(message)
        MessageBox.Show(message, "melriLin", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub
End Module
