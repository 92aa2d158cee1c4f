' Groups small settings-backed UI helpers: a font manager that reads and writes one of two
' text-box fonts in My.Settings, a base class holding a settings object and a display enum, and a
' manager that shows a certificate list over a form. The manager's drop-down flag changes through
' async delays and a 100 ms timer, so it lags the calls that set it.
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure
Imports pelnodexVarSetup
Public Class LegacyFontManager
    Private ReadOnly _textBoxType As LegacyFontTextBoxType

    Public Sub New(textboxType As LegacyFontTextBoxType)
        _textBoxType = textboxType
    End Sub

    Public ReadOnly Property TextBoxType As LegacyFontTextBoxType
        Get
            Return _textBoxType
        End Get
    End Property


    ''' <summary>
    ''' Builds a fresh settings object on each call. Cc and Special use the stored family and size
    ''' only when both strings are non-empty; otherwise, and for any other type, it falls back to 굴림
    ''' at 9 points. A stored "10.5" becomes 10.5 through CType.
    ''' </summary>
    Public Function GetSettingFont() As Font
        Dim mySet As New My.MySettings
        Select Case _textBoxType
            Case LegacyFontTextBoxType.Cc
                If Not String.IsNullOrEmpty(mySet.TxtSjcFont) AndAlso Not String.IsNullOrEmpty(mySet.TxtSjcFontSize) Then
                    Return New Font(mySet.TxtSjcFont, CType(mySet.TxtSjcFontSize, Single))
                Else
                    Return New Font("굴림", 9)
                End If
            Case LegacyFontTextBoxType.Special
                If Not String.IsNullOrEmpty(mySet.TxtSpecialFont) AndAlso Not String.IsNullOrEmpty(mySet.TxtSpecialFontSize) Then
                    Return New Font(mySet.TxtSpecialFont, CType(mySet.TxtSpecialFontSize, Single))
                Else
                    Return New Font("굴림", 9)
                End If
            Case Else
                Return New Font("굴림", 9)
        End Select
    End Function

    ''' <summary>
    ''' Only Cc and Special are written; any other type still calls Save with nothing changed.
    ''' </summary>
    Public Sub SaveFont(font As Font)
        Dim mySet As New My.MySettings
        Select Case _textBoxType
            Case LegacyFontTextBoxType.Cc
                ' Only the family name and size are kept, so style such as bold is lost. The size
                ' is written as text for GetSettingFont to convert back.
                mySet.TxtSjcFont = font.FontFamily.Name
                mySet.TxtSjcFontSize = font.Size.ToString()
            Case LegacyFontTextBoxType.Special
                mySet.TxtSpecialFont = font.FontFamily.Name
                mySet.TxtSpecialFontSize = font.Size.ToString()
        End Select
        mySet.Save()
    End Sub
End Class

Public MustInherit Class Settings
    Protected parentForm As Form
    Friend ReadOnly mySet As New My.MySettings
    Public Enum KindOfDisplay
        진료실
        수납등록
        처방등록
        신진료실
        ''' <summary>
        ''' The first four members are 0 to 3, these two are pinned at 11 and 12, and VitalSign
        ''' follows as 13.
        ''' </summary>
        hotkeyList = 11
        hotkeyList2 = 12
        VitalSign
    End Enum
End Class


Public Class CertificateControlManager
    Private _isDropDownOpened As Boolean
    Private _certificateListControl As pelnodexControls.UserCertificateList
    Private _certificateTimer As Timer

    Public ReadOnly Property IsDropDownOpened As Boolean
        Get
            Return _isDropDownOpened
        End Get
    End Property
    Public Sub New()
        _isDropDownOpened = False
        _certificateTimer = New Timer With {
            .Interval = 100
        }
        ' Each tick clears the open flag and stops the timer, so every Start acts as a one-shot
        ' 100 ms close.
        AddHandler _certificateTimer.Tick, AddressOf CertificateTimerCloseTick
    End Sub

    Private Sub HandleHideCertificateControl(sender As Object, e As EventArgs)
        _certificateTimer.Start()
    End Sub
    Private Sub CertificateTimerCloseTick(sender As Object, e As EventArgs)
        _isDropDownOpened = False
        _certificateTimer.Stop()
    End Sub
    Private Sub HideCertificateList()
        If _certificateListControl IsNot Nothing Then
            _certificateListControl.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The control is created, hooked and added to the form only on the first call. Later calls
    ''' reuse it, reassign its record data and show it before SearchList runs, so a different
    ''' parentForm is ignored after creation.
    ''' </summary>
    Public Sub LoadCertificateList(parentForm As Form, jr As clsCalculateStructure.jrRecord, mUsrR As clsVarSetup.userRecord, JS As clsCalculateStructure.jsRecord())
        Dim isAlreadyCreated As Boolean = _certificateListControl IsNot Nothing

        If Not isAlreadyCreated Then
            _certificateListControl = New pelnodexControls.UserCertificateList
            AddHandler _certificateListControl.OnHide, AddressOf HandleHideCertificateControl
        End If


        _certificateListControl.CerUsrR = mUsrR

        _certificateListControl.Chart = jr.Chart
        _certificateListControl.Jinchal = jr.Jinchal
        _certificateListControl.Yuhyung = jr.Yuhyung

        _certificateListControl.Ymd = jr.Ymd

        _certificateListControl.js = JS

        _certificateListControl.Visible = True

        If Not isAlreadyCreated Then
            parentForm.Controls.Add(_certificateListControl)
        End If

        _certificateListControl.Focus()
        _certificateListControl.BringToFront()

        _certificateListControl.SearchList()
    End Sub

    Public Sub LoadByMouseEnter(parentForm As Form, jr As clsCalculateStructure.jrRecord, mUsrR As clsVarSetup.userRecord, js As clsCalculateStructure.jsRecord())
        If _isDropDownOpened Then
            ' Starts the close timer before loading, so the open flag clears after 100 ms unless
            ' SetDropDownOpened stops the timer first.
            If _certificateListControl Is Nothing OrElse Not _certificateListControl.Visible Then
                _certificateTimer.Start()
                LoadCertificateList(parentForm, jr, mUsrR, js)
            End If
        End If
    End Sub

    Public Sub StartTick()
        _certificateTimer.Start()
    End Sub

    Public Sub StopTickAndHide()
        ' The list is hidden at once, while the flag becomes True and the timer stops only after
        ' the 1 ms delay.
        SetDropDownOpened(True)
        HideCertificateList()
    End Sub

    ''' <summary>
    ''' Handlers are removed before disposing, and the fields are set to Nothing so that a repeated
    ''' call does nothing.
    ''' </summary>
    Public Sub Dispose()
        If _certificateTimer IsNot Nothing Then
            RemoveHandler _certificateTimer.Tick, AddressOf CertificateTimerCloseTick
            _certificateTimer.Dispose()
            _certificateTimer = Nothing
        End If

        If _certificateListControl IsNot Nothing Then
            RemoveHandler _certificateListControl.OnHide, AddressOf HandleHideCertificateControl
            _certificateListControl.Dispose()
            _certificateListControl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' As an Async Sub it returns at the Await, so the caller continues and still sees the old flag
    ''' for about 1 ms.
    ''' </summary>
    Public Async Sub SetDropDownOpened(opened As Boolean)
        Await Task.Delay(1)
        _certificateTimer.Stop()
        _isDropDownOpened = opened
    End Sub

    ''' <summary>
    ''' Unlike SetDropDownOpened, this leaves the timer running and sets the flag after ms
    ''' milliseconds.
    ''' </summary>
    Public Async Sub SetDelayedDropDownOpened(opened As Boolean, Optional ms As Integer = 100)
        Await Task.Delay(ms)
        _isDropDownOpened = opened
    End Sub

End Class
