' Holds two string values and a Boolean derived from one of them, for controls bound through
' INotifyPropertyChanged. Setting Ddoc_NonFTF notifies listeners only about the derived
' Ddoc_NonFTFVisible. Setting Ddoc_ID raises no notice. Ddoc_Clear resets both values and notifies
' all three properties.
Imports System.ComponentModel

Public Class JinchalProp
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' 通知繫結到該物件之控制項該屬性有改變
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged


    ''' <summary>
    ''' 產生通知事件
    ''' </summary>
    Private Sub OnProperyChanged(propName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propName))
    End Sub

    ''' <summary>
    ''' 中西醫聯合病歷紀錄資料表 Ddoc_NonFTF
    ''' </summary>
    Private _ddocNonFTF As String = ""

    Public Property Ddoc_NonFTF As String
        Get
            Return _ddocNonFTF
        End Get
        Set(value As String)
            If _ddocNonFTF <> value Then
                _ddocNonFTF = value
                ' Only the derived property name is raised, so a control bound to Ddoc_NonFTF
                ' itself is not told of the change.
                OnProperyChanged("Ddoc_NonFTFVisible")
            End If
        End Set
    End Property

    Public ReadOnly Property Ddoc_NonFTFVisible As Boolean
        Get
            ' True only for exactly "3"; "", Nothing or "03" all give False.
            Return _ddocNonFTF = "3"
        End Get
    End Property

    ''' <summary>
    ''' 中西醫聯合病歷紀錄資料表 Ddoc_ID
    ''' </summary>
    Private _ddocID As String = ""

    Public Property Ddoc_ID As String
        Get
            Return _ddocID
        End Get
        Set(value As String)
            If _ddocID <> value Then
                _ddocID = value
            End If
        End Set
    End Property


    Public Sub Ddoc_Clear()
        _ddocNonFTF = Nothing
        _ddocID = Nothing
        OnProperyChanged("Ddoc_NonFTF")
        OnProperyChanged("Ddoc_NonFTFVisible")
        OnProperyChanged("Ddoc_ID")
    End Sub

End Class
