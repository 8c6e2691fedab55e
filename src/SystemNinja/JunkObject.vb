''' <summary>
''' Pairs a file path with an application name; the constructor sets both, and each property reads
''' and writes its private field directly, with no checks, so null or empty strings are kept as
''' given.
''' </summary>
Public Class JunkObject
#Region "Overview"
    ''' <summary>
    '''  Holds the file path and app name
    ''' </summary>
#End Region
    Private file_path As String
    Public Property FilePath() As String
        Get
            Return file_path
        End Get
        Set(ByVal value As String)
            file_path = value
        End Set
    End Property
    Private app_name As String
    Public Property AppName() As String
        Get
            Return app_name
        End Get
        Set(ByVal value As String)
            app_name = value
        End Set
    End Property
    Public Sub New(ByVal _FilePath As String, ByVal _AppName As String)
        file_path = _FilePath
        app_name = _AppName
    End Sub

End Class
