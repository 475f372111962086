Imports System.Data

''' <summary>The aWelds records (Welds).</summary>
Public Class aWeldsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the one table at construction so the aWelds property never has to create it.
    ''' </summary>
    Public Sub New()
        MyBase.New("aWeldsDataSet")
        Tables.Add(New aWeldsDataTable())
    End Sub

    Public ReadOnly Property aWelds() As aWeldsDataTable
        Get
            ' Returns Nothing if no table named "aWelds" exists, because the lookup by name does
            ' not throw.
            Return CType(Tables("aWelds"), aWeldsDataTable)
        End Get
    End Property

    Public Class aWeldsDataTable
        Inherits TypedDataTable(Of aWeldsRow)

        ''' <summary>
        ''' WeldID is the AutoNumber key. SpoolID and WeldTypeID are the two columns
        ''' aWeldsDataAdapter filters on, so renaming either also means changing the strings there.
        ''' </summary>
        Public Sub New()
            MyBase.New("aWelds")
            AutoNumber("WeldID")
            AddColumn("WeldNumber", GetType(String), 250)
            AddColumn("SpoolID", GetType(Long))
            ' Date is the Visual Basic name for System.DateTime, the same type the view tables
            ' declare as DateTime.
            AddColumn("WeldDate", GetType(Date))
            AddColumn("WeldNote", GetType(String), 250)
            AddColumn("WeldStatus", GetType(Long))
            AddColumn("WeldHasHistory", GetType(Boolean))
            AddColumn("WeldIsActive", GetType(Boolean))
            AddColumn("WeldCompleteDate", GetType(Date))
            AddColumn("WeldIsInspected", GetType(Boolean))
            AddColumn("WeldInspectedDate", GetType(Date))
            ' The NDT group runs from this flag through WeldNDTResultDNC: a Long id, two strings
            ' and two Boolean result flags.
            AddColumn("WeldIsNDTRequired", GetType(Boolean))
            AddColumn("WeldNDTID", GetType(Long))
            AddColumn("WeldNDTReportLocation", GetType(String), 250)
            AddColumn("WeldNDTReportName", GetType(String), 250)
            AddColumn("WeldNDTResultPass", GetType(Boolean))
            AddColumn("WeldNDTResultDNC", GetType(Boolean))
            AddColumn("WeldDrawing", GetType(String), 250)
            AddColumn("WeldProcessID", GetType(Long))
            AddColumn("WeldProcedureID", GetType(Long))
            ' The Part1 columns are six in all: ID, Description, HeatNumber, HeatCert, Index and
            ' BatchNumber. Part2 repeats the same six with the same types, so a change to one
            ' group belongs in the other.
            AddColumn("WeldPart1ID", GetType(Long))
            AddColumn("WeldPart1Description", GetType(String), 250)
            AddColumn("WeldPart1HeatNumber", GetType(String), 250)
            AddColumn("WeldPart1HeatCert", GetType(String), 250)
            AddColumn("WeldPart1Index", GetType(Integer))
            AddColumn("WeldPart1BatchNumber", GetType(String), 250)
            AddColumn("WeldPart2ID", GetType(Long))
            AddColumn("WeldPart2Description", GetType(String), 250)
            AddColumn("WeldPart2HeatNumber", GetType(String), 250)
            AddColumn("WeldPart2HeatCert", GetType(String), 250)
            AddColumn("WeldPart2Index", GetType(Integer))
            AddColumn("WeldPart2BatchNumber", GetType(String), 250)
            ' WeldOrder is an Integer (32-bit), unlike the Long id columns around it.
            AddColumn("WeldOrder", GetType(Integer))
            AddColumn("WeldTypeID", GetType(Long))
        End Sub
    End Class

    ''' <summary>
    ''' The row class declares no typed members, so column values are read and set by name through
    ''' the DataRow indexer, e.g. row("WeldNumber").
    ''' </summary>
    Public Class aWeldsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
