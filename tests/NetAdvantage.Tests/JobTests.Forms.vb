Imports System.Data
Imports System.Linq
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Xunit

''' <summary>
''' The record form's jobs: a reference field's button, the modes the list opens it in, its save
''' commands and a save the database refuses.
''' </summary>
Partial Public Class JobTests

#Region "Driving the form"

    ''' <summary>The fields of a form that refer to another record: editors whose button prompts it.</summary>
    Private Shared Function References(ByVal dialog As Control) As List(Of TextBox)
        Return Descendants(Of TextBox)(dialog).Where(Function(t) t.Visible AndAlso Not t.ReadOnly AndAlso t.Controls.OfType(Of Button)().Any()).ToList()
    End Function

    ''' <summary>
    ''' Presses the button of a reference field and picks, in the selection list it opens, the record
    ''' keyed key: made for the test when its table has none, and deleted when the shell closes.
    ''' </summary>
    Private Sub Choose(ByVal field As TextBox, ByVal key As Long)
        WhenDialog(Sub(list)
                       Dim table As DataTable = Grid(list).DataView.Table
                       Dim column As String = table.PrimaryKey(0).ColumnName
                       If Execute("INSERT INTO ""{0}"" (""{1}"") VALUES (@key) ON CONFLICT DO NOTHING", table.TableName, column, key) = 1 Then
                           AddHandler m_Shell.Disposed, Sub() Execute("DELETE FROM ""{0}"" WHERE ""{1}"" = @key", table.TableName, column, key)
                       End If
                       Click(list, "FillAll")
                       Dim view As DataView = Grid(list).DataView
                       Grid(list).Rows(Enumerable.Range(0, view.Count).Single(Function(i) CLng(view(i)(column)) = key)).Activate()
                       Click(list, "Select")
                   End Sub)
        Dim button As Button = field.Controls.OfType(Of Button)().Single()
        button.Focus()
        button.PerformClick()
    End Sub

    Private Shared Function Execute(ByVal sql As String, ByVal table As String, ByVal column As String, ByVal key As Long) As Integer
        Using connection As Npgsql.NpgsqlConnection = ValtatiaGeneric.Database.OpenConnection(), command As Npgsql.NpgsqlCommand = connection.CreateCommand()
            command.CommandText = String.Format(sql, table, column)
            command.Parameters.AddWithValue("key", key)
            Return command.ExecuteNonQuery()
        End Using
    End Function

#End Region

End Class
