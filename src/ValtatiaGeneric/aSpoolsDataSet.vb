Imports System.Data

''' <summary>The aSpools records (Spools).</summary>
Public Class aSpoolsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the aSpools table, this DataSet's only table.
    ''' </summary>
    Public Sub New()
        MyBase.New("aSpoolsDataSet")
        Tables.Add(New aSpoolsDataTable())
    End Sub

    Public ReadOnly Property aSpools() As aSpoolsDataTable
        Get
            ' Finds the table by "aSpools", which must equal the table constructor's name, or the
            ' result is Nothing.
            Return CType(Tables("aSpools"), aSpoolsDataTable)
        End Get
    End Property

    Public Class aSpoolsDataTable
        Inherits TypedDataTable(Of aSpoolsRow)

        Public Sub New()
            MyBase.New("aSpools")
            ' SpoolID is the auto-number column, and its values are what aSpoolTests stores in its
            ' own SpoolID column. Several checks come in pairs: a Boolean Is...Required flag
            ' (Hydro, Surface, PWHT) next to a String type limited to 250. The table itself does
            ' not tie the two together, so a type can be stored while its flag is False. JobID is
            ' the Long column the adapter filters on.
            AutoNumber("SpoolID")
            AddColumn("SpoolNumber", GetType(String), 250)
            AddColumn("SpoolDate", GetType(Date))
            AddColumn("SpoolNote", GetType(String), 250)
            AddColumn("SpoolStatusID", GetType(Long))
            AddColumn("SpoolRevision", GetType(String), 250)
            AddColumn("SpoolDrawing", GetType(String), 250)
            AddColumn("SpoolIsHydroRequired", GetType(Boolean))
            AddColumn("SpoolHydroType", GetType(String), 250)
            AddColumn("SpoolIsSurfaceRequired", GetType(Boolean))
            AddColumn("SpoolSurfaceType", GetType(String), 250)
            AddColumn("SpoolIsPWHTRequired", GetType(Boolean))
            AddColumn("SpoolPWHTType", GetType(String), 250)
            AddColumn("SpoolCompletedDate", GetType(Date))
            AddColumn("SpoolHasHistory", GetType(Boolean))
            AddColumn("SpoolIsVisualCheck", GetType(Boolean))
            AddColumn("JobID", GetType(Long))
        End Sub
    End Class

    ''' <summary>
    ''' Rows are only created through the table, using the DataRowBuilder DataTable supplies.
    ''' </summary>
    Public Class aSpoolsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
