Imports System.Data

''' <summary>The aQuoteTemplates records (Quote Templates).</summary>
Public Class aQuoteTemplatesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Names the DataSet and adds its single table before any caller can reach the aQuoteTemplates
    ''' property.
    ''' </summary>
    Public Sub New()
        MyBase.New("aQuoteTemplatesDataSet")
        Tables.Add(New aQuoteTemplatesDataTable())
    End Sub

    ''' <summary>
    ''' Finds the table by the string "aQuoteTemplates", which must stay equal to the name in the
    ''' table constructor and in aQuoteTemplatesDataAdapter. A mismatch makes the lookup return
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property aQuoteTemplates() As aQuoteTemplatesDataTable
        Get
            Return CType(Tables("aQuoteTemplates"), aQuoteTemplatesDataTable)
        End Get
    End Property

    Public Class aQuoteTemplatesDataTable
        Inherits TypedDataTable(Of aQuoteTemplatesRow)

        ''' <summary>
        ''' String columns get a third AddColumn argument of 250; numeric columns do not. Rate,
        ''' Unit, Ext, ExtValue, Subbie, ERW and Labour are Decimal, while Group and Order are
        ''' Integer. In aQuotes, QuoteUnit is Integer and QuoteGroup and QuoteOrder are Decimal, so
        ''' copying a template into a quote crosses between these two types.
        ''' </summary>
        Public Sub New()
            MyBase.New("aQuoteTemplates")
            AutoNumber("QuoteTemplateID")
            AddColumn("QuoteTemplateDescription", GetType(String), 250)
            AddColumn("QuoteTemplateOperation", GetType(String), 250)
            AddColumn("QuoteTemplateRate", GetType(Decimal))
            AddColumn("QuoteTemplateUnit", GetType(Decimal))
            AddColumn("QuoteTemplateExt", GetType(Decimal))
            AddColumn("QuoteTemplateExtValue", GetType(Decimal))
            AddColumn("QuoteTemplateSubbie", GetType(Decimal))
            AddColumn("QuoteTemplateERW", GetType(Decimal))
            AddColumn("QuoteTemplateLabour", GetType(Decimal))
            AddColumn("QuoteTemplateGroup", GetType(Integer))
            AddColumn("QuoteTemplateOrder", GetType(Integer))
            AddColumn("QuoteTemplateSectionID", GetType(Long))
        End Sub
    End Class

    ''' <summary>
    ''' Rows come only from the table's own row creation, because the constructor is Friend and
    ''' needs a DataRowBuilder.
    ''' </summary>
    Public Class aQuoteTemplatesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
