''' <summary>
''' The saved accounts: Table1 holds one row an account, all columns text. Custom1 is the type,
''' IMAP or POP.
''' </summary>
Public Class AccountStoreDataSet
    Inherits DataSet

    Public ReadOnly Property Table1 As DataTable

    Public Sub New()
        Table1 = Tables.Add("Table1")
        ' The columns get no type, so each holds text. Their order is what Insert and Fill rely
        ' on, since both pass values by position.
        For Each column As String In {"AccName", "AccPass", "Popserver", "Popport", "EnableSSL", "Custom1", "Custom2", "Custom3"}
            Table1.Columns.Add(column)
        Next
    End Sub
End Class

Namespace AccountStoreDataSetTableAdapters

    ''' <summary>
    ''' Keeps Table1 in AccountStore.xml beside the program, as the DataSet's own XML.
    ''' </summary>
    Public Class Table1TableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' Shared by every adapter, so all instances read and write the one file in the program's
        ''' base directory.
        ''' </summary>
        Public Shared ReadOnly DataFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AccountStore.xml")

        Public Property ClearBeforeFill As Boolean

        Private Shared Function Load() As AccountStoreDataSet
            Dim store As New AccountStoreDataSet
            ' With no file yet, the store is empty, so a first Fill adds nothing rather than
            ' failing.
            If IO.File.Exists(DataFile) Then store.ReadXml(DataFile)
            Return store
        End Function

        Public Function Fill(ByVal table As DataTable) As Integer
            ' ClearBeforeFill starts False, so by default Fill appends, and filling the same table
            ' twice doubles its rows.
            If ClearBeforeFill Then table.Clear()
            Dim store As AccountStoreDataSet = Load()
            For Each row As DataRow In store.Table1.Rows
                table.Rows.Add(row.ItemArray)
            Next
            Return store.Table1.Rows.Count
        End Function

        Public Function Insert(ByVal AccName As String, ByVal AccPass As String, ByVal Popserver As String, ByVal Popport As String, ByVal EnableSSL As String, ByVal Custom1 As String, ByVal Custom2 As String, ByVal Custom3 As String) As Integer
            ' Each Insert reloads the whole file, adds the row, rewrites the file and returns 1.
            Dim store As AccountStoreDataSet = Load()
            store.Table1.Rows.Add(AccName, AccPass, Popserver, Popport, EnableSSL, Custom1, Custom2, Custom3)
            store.WriteXml(DataFile)
            Return 1
        End Function
    End Class
End Namespace
