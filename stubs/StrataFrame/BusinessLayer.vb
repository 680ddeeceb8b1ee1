' Stand-in for the StrataFrame framework's business layer, not the framework itself: a component
' that holds the rows of one query in a DataTable, filled from the data source that the program's
' start hands over.
Namespace MicroFour.StrataFrame.Business

    Public Class BusinessLayer
        Inherits Component

        ''' <summary>The connection string of the data source; set once by the program's start.</summary>
        Public Shared Property DataSourceConnectionString As String

        Private _CurrentDataTable As New DataTable

        Public Property ParentContainer As ContainerControl
        Public Property SynchronizingObject As ISynchronizeInvoke

        Public ReadOnly Property CurrentDataTable As DataTable
            Get
                Return _CurrentDataTable
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _CurrentDataTable.Rows.Count
            End Get
        End Property

        ''' <summary>Runs the command on the data source and keeps the rows it returns.</summary>
        Protected Sub FillDataTable(ByVal command As SqlCommand)
            Dim table As New DataTable
            Using connection As New SqlConnection(DataSourceConnectionString)
                command.Connection = connection
                Using adapter As New SqlDataAdapter(command)
                    adapter.Fill(table)
                End Using
            End Using
            _CurrentDataTable = table
        End Sub

    End Class

    ''' <summary>Hands on the rows of its business object, as DataRowView items, to whoever reads it.</summary>
    Public Class BusinessBindingSource
        Inherits Component
        Implements IEnumerable

        Public Property ParentForm As Form
        Public Property BusinessObject As BusinessLayer

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return BusinessObject.CurrentDataTable.DefaultView.GetEnumerator()
        End Function

    End Class

End Namespace
