' Holds a set of text values and one selection flag as an object whose changes can be observed
' through data binding. Each property wraps a private backing field. Its setter stores the new
' value and then raises PropertyChanged with that property's name, so a bound view knows to read
' it again. Nothing is validated, converted or compared, so whatever string a caller assigns,
' Nothing included, is kept and announced as given.
Imports System.ComponentModel

Public Class ObjectDatas
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' The string fields start as Nothing until a setter runs, so a reader of a property that was
    ''' never set gets Nothing, not an empty string.
    ''' </summary>
    Private s_TypeValue As String
    Private s_LayerValue As String
    Private s_LineTypeValue As String
    Private s_BlockNameValue As String
    Private s_ImageNameValue As String
    Private s_XrefNameValue As String
    Private s_ColorValue As String
    Private s_SubColorValue As String
    Private s_ColorImage As String
    Private s_LineWeightValue As String
    Private s_LineWeightImage As String
    ''' <summary>
    ''' A new instance reports not selected until IsSelected is assigned.
    ''' </summary>
    Private b_IsSelected As Boolean = False

    Public Property TypeValue As String
        Get
            Return s_TypeValue
        End Get
        Set(value As String)
            s_TypeValue = value
            ' The name passed here must match the property name exactly. If the property is
            ' renamed and this string is not, listeners watching for the new name are never told
            ' of the change.
            NotifyPropertyChanged("TypeValue")
        End Set
    End Property

    Public Property LayerValue As String
        Get
            Return s_LayerValue
        End Get
        Set(value As String)
            s_LayerValue = value
            NotifyPropertyChanged("LayerValue")
        End Set
    End Property

    Public Property LineTypeValue As String
        Get
            Return s_LineTypeValue
        End Get
        Set(value As String)
            s_LineTypeValue = value
            NotifyPropertyChanged("LineTypeValue")
        End Set
    End Property

    Public Property BlockNameValue As String
        Get
            Return s_BlockNameValue
        End Get
        Set(value As String)
            s_BlockNameValue = value
            NotifyPropertyChanged("BlockNameValue")
        End Set
    End Property

    Public Property ImageNameValue As String
        Get
            Return s_ImageNameValue
        End Get
        Set(value As String)
            s_ImageNameValue = value
            NotifyPropertyChanged("ImageNameValue")
        End Set
    End Property

    Public Property XrefNameValue As String
        Get
            Return s_XrefNameValue
        End Get
        Set(value As String)
            s_XrefNameValue = value
            NotifyPropertyChanged("XrefNameValue")
        End Set
    End Property

    Public Property ColorValue As String
        Get
            Return s_ColorValue
        End Get
        Set(value As String)
            s_ColorValue = value
            NotifyPropertyChanged("ColorValue")
        End Set
    End Property

    Public Property SubColorValue As String
        Get
            Return s_SubColorValue
        End Get
        Set(value As String)
            s_SubColorValue = value
            NotifyPropertyChanged("SubColorValue")
        End Set
    End Property

    Public Property ColorImage As String
        Get
            Return s_ColorImage
        End Get
        Set(value As String)
            s_ColorImage = value
            NotifyPropertyChanged("ColorImage")
        End Set
    End Property

    Public Property LineWeightValue As String
        Get
            Return s_LineWeightValue
        End Get
        Set(value As String)
            s_LineWeightValue = value
            NotifyPropertyChanged("LineWeightValue")
        End Set
    End Property

    Public Property LineWeightImage As String
        Get
            Return s_LineWeightImage
        End Get
        Set(value As String)
            s_LineWeightImage = value
            NotifyPropertyChanged("LineWeightImage")
        End Set
    End Property

    ''' <summary>
    ''' Like the string properties, its setter raises the event even when the new value equals the
    ''' old one, so assigning False to an unselected item still notifies listeners.
    ''' </summary>
    Public Property IsSelected As Boolean
        Get
            Return b_IsSelected
        End Get
        Set(value As Boolean)
            b_IsSelected = value
            NotifyPropertyChanged("IsSelected")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Every setter runs through this single helper. In VB, RaiseEvent with no handlers attached
    ''' does nothing, so setting a property before anything subscribes is harmless.
    ''' </summary>
    Private Sub NotifyPropertyChanged(ByVal propertyName As String)
        ' The handlers run synchronously on the thread of the setter, with this instance as the
        ' sender.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
