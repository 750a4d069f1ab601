''' <summary>
''' Holds the user's selections as a plain data object whose properties only store and return
''' values, with no validation. The constructor fills HostInfoList with HOST_COUNT (3) blank
''' HostInfo entries and ObjectList with OBJ_COUNT (7) False flags. It also fills ObjectNameList
''' with seven names in OBJ_IDX order, so the same index in both lists is one object kind, equal to
''' OBJ_IDX minus one because the enum starts at 1: index 2 is "PACKAGE BODY" and PACKAGE_BODY is 3.
''' The list setters replace whole lists, so assigned lists must keep those lengths and that order
''' for the indexes to still match. Table, View and the string properties start as False or Nothing.
''' </summary>
Public Class InputDto
    Public Sub New()
        _hostInfoList = New List(Of HostInfo)
        For i As Integer = 0 To AppConst.HOST_COUNT - 1
            _hostInfoList.Add(New HostInfo)
        Next
        _objectList = New List(Of Boolean)
        For i As Integer = 0 To AppConst.OBJ_COUNT - 1
            _objectList.Add(False)
        Next
        _objectNameList = New List(Of String)
        _objectNameList.AddRange({"FUNCTION", "PACKAGE", "PACKAGE BODY", "PROCEDURE", "TRIGGER",
                                 "TYPE", "TYPE BODY"})
    End Sub
    Public Class HostInfo
        Private _hostName As String
        Public Property HostName As String
            Get
                Return _hostName
            End Get
            Set(ByVal value As String)
                _hostName = value
            End Set
        End Property

        Private _isTarget As Boolean
        Public Property IsTarget As Boolean
            Get
                Return _isTarget
            End Get
            Set(ByVal value As Boolean)
                _isTarget = value
            End Set
        End Property
    End Class

    Private _hostInfoList As List(Of HostInfo)
    Public Property HostInfoList() As List(Of HostInfo)
        Get
            Return _hostInfoList
        End Get
        Set(ByVal value As List(Of HostInfo))
            _hostInfoList = value
        End Set
    End Property

    Private _objectList As List(Of Boolean)
    Public Property ObjectList() As List(Of Boolean)
        Get
            Return _objectList
        End Get
        Set(ByVal value As List(Of Boolean))
            _objectList = value
        End Set
    End Property

    Private _objectNameList As List(Of String)
    Public Property ObjectNameList() As List(Of String)
        Get
            Return _objectNameList
        End Get
        Set(ByVal value As List(Of String))
            _objectNameList = value
        End Set
    End Property

    Private _table As Boolean
    Public Property Table As Boolean
        Get
            Return _table
        End Get
        Set(ByVal value As Boolean)
            _table = value
        End Set
    End Property

    Private _view As Boolean
    Public Property View As Boolean
        Get
            Return _view
        End Get
        Set(ByVal value As Boolean)
            _view = value
        End Set
    End Property

    Private _inFilter As String
    Public Property InFilter As String
        Get
            Return _inFilter
        End Get
        Set(ByVal value As String)
            _inFilter = value
        End Set
    End Property

    Private _outFilter As String
    Public Property OutFilter As String
        Get
            Return _outFilter
        End Get
        Set(ByVal value As String)
            _outFilter = value
        End Set
    End Property

    Private _pathName As String
    Public Property PathName As String
        Get
            Return _pathName
        End Get
        Set(ByVal value As String)
            _pathName = value
        End Set
    End Property
End Class
