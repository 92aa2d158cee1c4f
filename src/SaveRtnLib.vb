' Gates saving behind a claim pre-check and wraps a lazily created tablet helper. RunPrecheck
' returns False only when BeforeCheck reports a problem. Otherwise, including when the check is
' skipped or throws, it returns True so the save can go on. TabletLib passes the current JR chart
' fields to CsTablet and maps a chart picked on the tablet to its waiting-list data.
Imports pelnodexModCommon

Partial Public Class JinModule
    Inherits JinModuleInfo

    Partial Public Class SaveRtnLib
        Inherits JinModuleInfo

        Public Delegate Sub ReadJinryoGaesanDelegate(SdCheck As Boolean, preCheckStart As Boolean, ByRef preCheckMessage As String)

        Friend Function RunPrecheck(saveGubun As Integer, notBeforeCheck As Boolean, beforeCheckTrue As Boolean, txt_smartcheck As DevComponents.DotNetBar.Controls.TextBoxX, readJinryoGaesan As ReadJinryoGaesanDelegate)
            '// 사전점검
            With Me
                ' And binds tighter than Or, so the last clause reads (saveGubun = 1 And method
                ' "Y") Or beforeCheckTrue.
                If WSREC.preCheckUsing AndAlso Not notBeforeCheck AndAlso Trim(.WeIbGu) = "2" AndAlso (Trim(.JR.Yuhyung) = "04" Or Trim(.JR.Yuhyung) = "05") AndAlso (saveGubun = 1 And UCase(WSREC.preCheckMethod) = "Y" Or beforeCheckTrue) Then
                    Dim PC As New My.MySettings
                    ' The check is skipped when preCheckSelect and the stored setting differ, e.g.
                    ' False with the setting True.
                    If (Not WSREC.preCheckSelect AndAlso PC.Jinchal_청구사전점검사용안함) Or (WSREC.preCheckSelect AndAlso Not PC.Jinchal_청구사전점검사용안함) Then
                        Return True
                    End If
                    Dim isAfterDoctorSign As Boolean = (saveGubun = 1)
                    Dim pcMsg As String = ""

                    '//  품목개수 등을 Load한다.
                    readJinryoGaesan(False, True, pcMsg)

                    txt_smartcheck.Text = ""
                    ' Site "2" anchors the check window to the main form; anything else anchors it
                    ' to the text box.
                    Dim pnt As IntPtr = If(WSREC.preCheckSite = "2", .publicMain.Handle, txt_smartcheck.Handle)
                    Try
                        ' A True result blocks the save; an exception ends in Return True.
                        If BeforeCheck(mUsrR, pcMsg, pnt, .JR, .It, isAfterDoctorSign) Then
                            Return False
                        End If
                    Catch fex As Exception

                    End Try
                End If
                Return True
            End With
        End Function

    End Class

    Public Class TabletLib
        Inherits JinModuleInfo
        Public Sub New(publicMain As Object)
            MyBase.New(publicMain)
        End Sub

        Private ReadOnly Property CsTablet As CsTablet
            Get
                Return _csTabletLazy.Value
            End Get
        End Property

        ''' <summary>
        ''' Creation waits for first use; Dispose also triggers it.
        ''' </summary>
        Private _csTabletLazy As New Lazy(Of CsTablet)(Function() New CsTablet)

        Public Sub CallChart()
            CsTablet.CallChart(JR.Chart, JR.Ymd, JR.Yuhyung, JR.Jinchal)
        End Sub

        Public Sub ShowViewer()
            CsTablet.ShowViewer(publicMain, JR.Chart, JR.Ymd)
        End Sub

        Public Sub Dispose()
            CsTablet.Dispose()
        End Sub

        Public Sub LoadChartFromTablet(action As Action(Of (chart As String, yuhyung As String, jinchal As String, chojae As String)))

            CsTablet.LoadChartFromTabletCalled(Sub(tc)
                                                   Dim dm = JdData.GetDaegiModel(DoctorData.GetSaup(tc.Jinchal, tc.Ymd), tc.Chart, tc.Ymd, tc.Jinchal)
                                                   ' Falls back to chojae1 when chojae is Nothing or
                                                   ' empty.
                                                   Dim cj As String = If(String.IsNullOrEmpty(dm.chojae), dm.chojae1, dm.chojae)
                                                   ' jinchal comes from the waiting model, not from the
                                                   ' tablet.
                                                   action((tc.Chart, tc.Yuhyung, dm.jinchal, cj))
                                               End Sub)

        End Sub

    End Class


End Class
