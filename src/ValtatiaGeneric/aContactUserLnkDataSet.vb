Imports System.Data

''' <summary>The aContactUserLnk records (Contact User Lnk).</summary>
Public Class aContactUserLnkDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aContactUserLnkDataSet")
        ' Adds the single link table, which the aContactUserLnk property later finds by name.
        Tables.Add(New aContactUserLnkDataTable())
    End Sub

    Public ReadOnly Property aContactUserLnk() As aContactUserLnkDataTable
        Get
            ' Works only while "aContactUserLnk" matches the name passed to the table's base
            ' constructor.
            Return CType(Tables("aContactUserLnk"), aContactUserLnkDataTable)
        End Get
    End Property

    Public Class aContactUserLnkDataTable
        Inherits TypedDataTable(Of aContactUserLnkRow)

        Public Sub New()
            MyBase.New("aContactUserLnk")
            AutoNumber("ContactUserID")
            ' Each row holds one ContactID and one UserID, both Long. These are the two columns
            ' the adapter filters and counts on.
            AddColumn("ContactID", GetType(Long))
            AddColumn("UserID", GetType(Long))
        End Sub
    End Class

    Public Class aContactUserLnkRow
        Inherits DataRow

        ''' <summary>
        ''' Friend constructor. Rows are created through the table's DataRowBuilder, never by
        ''' outside code.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
