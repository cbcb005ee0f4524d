''' <summary>
''' Holds one node of a nested data-structure description, with a level, name, description, data
''' type and optional data type, plus a list of child nodes. Nesting comes from each node keeping
''' its own child list, filled through AddSubData or replaced whole through SubData, and the
''' Serializable attribute lets the whole tree be serialized together.
''' </summary>
<Serializable()>
Public Class clsDataStru
    Private mDescription As String
    ''' <summary>
    ''' Being a Byte, Level only holds values from 0 to 255.
    ''' </summary>
    Private mLevel As Byte
    Private mName As String
    Private mDataType As String
    Private mDataTypeOptional As String
    ''' <summary>
    ''' The list starts out empty, so AddSubData works on a new instance, but setting SubData to
    ''' Nothing makes AddSubData throw.
    ''' </summary>
    Private mSubData As List(Of clsDataStru) = New List(Of clsDataStru)

    Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal value As String)

            mDescription = value
        End Set
    End Property

    Property Level() As Byte
        Get

            Return mLevel
        End Get
        Set(ByVal value As Byte)
            mLevel = value
        End Set
    End Property

    Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property

    Property DataType() As String
        Get
            Return mDataType
        End Get
        Set(ByVal value As String)
            mDataType = value
        End Set
    End Property


    Property DataTypeOptional() As String
        Get
            Return mDataTypeOptional
        End Get
        Set(ByVal value As String)
            mDataTypeOptional = value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands back the live list rather than a copy, so callers that change it change
    ''' this node's children.
    ''' </summary>
    Property SubData() As List(Of clsDataStru)
        Get
            Return mSubData
        End Get
        Set(ByVal value As List(Of clsDataStru))
            mSubData = value
        End Set
    End Property

    ''' <summary>
    ''' Appends to whatever list SubData currently holds, accepting duplicates and Nothing without
    ''' checks.
    ''' </summary>
    Public Sub AddSubData(ByVal SubDataItem As clsDataStru)
        mSubData.Add(SubDataItem)
    End Sub
End Class
