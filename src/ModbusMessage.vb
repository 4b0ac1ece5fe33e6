''' <summary>
''' Holds the fields of one message as plain settable values, with no validation, parsing or
''' encoding of its own. The constructor gives Data an empty list so callers can add to it at once;
''' Values and Task stay Nothing and the numeric fields stay zero until assigned.
''' </summary>
Public Class ModbusMessage

    Private _DeviceID As Integer
    Private _Address As Integer
    Private _MessageLenght As Integer
    Private _FunctionType As Integer
    Private _Values As Short()
    Private _Data As List(Of Integer)
    Private _ErrorValue As Integer
    Private _Task As String
    Private _Canal As Byte

    Public Sub New()
        ' Set through the property, which writes _Data; without it Data would be Nothing and the
        ' first Add would throw a NullReferenceException.
        Data = New List(Of Integer)
    End Sub


    Public Property DeviceID As Integer
        Get
            Return _DeviceID
        End Get
        Set(value As Integer)
            _DeviceID = value
        End Set
    End Property

    Public Property Address As Integer
        Get
            Return _Address
        End Get
        Set(value As Integer)
            _Address = value
        End Set
    End Property

    Public Property MessageLenght As Integer
        Get
            Return _MessageLenght
        End Get
        Set(value As Integer)
            _MessageLenght = value
        End Set
    End Property

    Public Property FunctionType As Integer
        Get
            Return _FunctionType
        End Get
        Set(value As Integer)
            _FunctionType = value
        End Set
    End Property

    Public Property Values As Short()
        Get
            ' Hands back the stored array itself, so element changes made by a caller also change
            ' this message.
            Return _Values
        End Get
        Set(value As Short())
            _Values = value
        End Set
    End Property

    Public Property Data As List(Of Integer)
        Get
            ' Likewise returns the held list, and the setter accepts Nothing, which would undo the
            ' constructor's empty list.
            Return _Data
        End Get
        Set(value As List(Of Integer))
            _Data = value
        End Set
    End Property

    Public Property ErrorValue As Integer
        Get
            Return _ErrorValue
        End Get
        Set(value As Integer)
            _ErrorValue = value
        End Set
    End Property

    Public Property Task As String
        Get
            Return _Task
        End Get
        Set(value As String)
            _Task = value
        End Set
    End Property

    Public Property Canal As Byte
        Get
            Return _Canal
        End Get
        Set(value As Byte)
            _Canal = value
        End Set
    End Property
End Class
