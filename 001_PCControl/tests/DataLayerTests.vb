Imports PC_Control
Imports PC_Control.pccontrolDataSetTableAdapters

' The data layer as the program uses it: the TableAdapters over |DataDirectory|\pccontrol.mdb and
' the forms' own SQL over the other files, through the OleDb stand-in, in a fresh folder each time.
Public Class DataLayerTests
    Implements IDisposable

    ' pccontrolConnectionString, as My.Settings gives it to the TableAdapters.
    Private Const AdapterConnectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\pccontrol.mdb"
    ''' <summary>
    ''' Each test object gets its own folder under the temp path; the GUID in "N" form is 32 hex
    ''' digits with no dashes, so repeated or parallel runs never share a database.
    ''' </summary>
    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "pccontrol-data-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
        ' The domain's "DataDirectory" value is what the |DataDirectory| token in the adapters'
        ' connection string resolves to, so every adapter created after this line works on the
        ' files in this test's folder.
        AppDomain.CurrentDomain.SetData("DataDirectory", _folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The domain stops pointing at the folder before the recursive delete removes it along
        ' with every database file the test created.
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Directory.Delete(_folder, True)
    End Sub

    ' The program's OleDbConnection (the stand-in compiled into it) on a connection string as the
    ' forms write them.
    Private Shared Function Connect(ByVal connectionString As String) As DbConnection
        ' The connection type is looked up by name in the program's own assembly, so these direct
        ' commands go through the same OleDbConnection class the TableAdapters use; Activator
        ' needs its public parameterless constructor.
        Dim type As Type = GetType(pccontrolDataSet).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        Dim connection As DbConnection = CType(Activator.CreateInstance(type), DbConnection)
        connection.ConnectionString = connectionString
        ' Returned open; each caller owns the connection and closes it with a Using block.
        connection.Open()
        Return connection
    End Function

    Private Shared Function Command(ByVal connection As DbConnection, ByVal sql As String, ParamArray values() As Object) As DbCommand
        Dim result As DbCommand = connection.CreateCommand()
        result.CommandText = sql
        For Each value As Object In values
            Dim parameter As DbParameter = result.CreateParameter()
            parameter.ParameterName = "@p"
            parameter.Value = value
            result.Parameters.Add(parameter)
        Next
        Return result
    End Function

    <Fact>
    Public Sub AgendaRoundTripsThroughInsertUpdateAndDelete()
        Dim adapter As New agendaTableAdapter()
        Dim data As New pccontrolDataSet()
        Dim day As New Date(2026, 12, 24)
        ' Insert takes tarefa, hora, minuto, data and anexo in that order and returns the rows
        ' affected; Nothing for anexo is stored as a database null and read back as DBNull.Value.
        Assert.Equal(1, adapter.Insert("Programa", "14", "30", day, Nothing))
        Assert.Equal(1, adapter.Fill(data.agenda))
        Dim row As DataRow = data.agenda.Rows(0)
        ' The key the database assigned on insert; Update and Delete below locate the row by it.
        Dim id As Integer = row("id")
        Assert.Equal(day, row("data"))
        Assert.Equal(DBNull.Value, row("anexo"))

        ' Update takes the five new values, then the key and the five original values; a row is
        ' written only when every original still matches the stored row, which is the case here,
        ' so one row changes.
        Assert.Equal(1, adapter.Update("Bloquear", "15", "05", day.AddDays(1), "/tmp/a.txt", id, "Programa", "14", "30", day, Nothing))
        ' The originals no longer match: nothing is written.
        Assert.Equal(0, adapter.Update("Desligar", "16", "00", day, Nothing, id, "Programa", "14", "30", day, Nothing))
        adapter.Fill(data.agenda)
        Assert.Equal("Bloquear", data.agenda.Rows(0)("tarefa"))
        Assert.Equal("/tmp/a.txt", data.agenda.Rows(0)("anexo"))

        ' Delete also compares the originals: a null anexo does not match the stored "/tmp/a.txt",
        ' so nothing goes, and the full set of originals then removes the row.
        Assert.Equal(0, adapter.Delete(id, "Bloquear", "15", "05", day.AddDays(1), Nothing))
        Assert.Equal(1, adapter.Delete(id, "Bloquear", "15", "05", day.AddDays(1), "/tmp/a.txt"))
        Assert.Equal(0, adapter.Fill(data.agenda))
    End Sub

    <Fact>
    Public Sub AgendaTableChangesAreSavedRowByRow()
        Dim adapter As New agendaTableAdapter()
        Dim data As New pccontrolDataSet()
        Dim row As DataRow = data.agenda.NewRow()
        ' Only four columns are set; id comes from the database and anexo stays null. The time
        ' carries 250 milliseconds, so the later update must find the row by the date exactly as
        ' it was stored.
        row("tarefa") = "Informação" : row("hora") = "9" : row("minuto") = "0" : row("data") = New Date(2026, 1, 2, 9, 0, 0, 250)
        data.agenda.Rows.Add(row)
        ' Updating the whole dataset inserts the one Added row and returns 1.
        Assert.Equal(1, adapter.Update(data))
        ' Refilling brings in the database id, which the update's match on the original values
        ' needs.
        adapter.Fill(data.agenda)

        ' A null original (anexo) and a stored date are matched, and the change is accepted.
        data.agenda.Rows(0)("minuto") = "45"
        Assert.Equal(1, adapter.Update(data.agenda))
        ' After a successful update the adapter accepts the row's changes, so its state goes back
        ' to Unchanged.
        Assert.Equal(DataRowState.Unchanged, data.agenda.Rows(0).RowState)

        ' Someone else changed the row since it was read: the adapter refuses to overwrite it.
        Using connection As DbConnection = Connect(AdapterConnectionString)
            ' The statement has no WHERE, so it sets hora to "10" on every row, here the only one,
            ' without the dataset knowing.
            Command(connection, "UPDATE [agenda] SET [hora] = ?", "10").ExecuteNonQuery()
        End Using
        data.agenda.Rows(0)("tarefa") = "Programa"
        ' The row's original hora no longer matches, so the update affects zero rows, and the
        ' adapter raises DBConcurrencyException instead of returning 0.
        Assert.Throws(Of DBConcurrencyException)(Function() adapter.Update(data.agenda.Rows(0)))
    End Sub

    <Fact>
    Public Sub ConagendaListsTheAgendaEarliestFirstAndDeletesThroughTheView()
        Dim agenda As New agendaTableAdapter()
        ' Inserted out of order, so the view's sorting is visible below.
        agenda.Insert("Programa", "9", "5", New Date(2026, 3, 1), Nothing)
        agenda.Insert("Programa", "10", "0", New Date(2026, 2, 1), Nothing)
        agenda.Insert("Programa", "8", "30", New Date(2026, 2, 1), Nothing)
        Dim data As New pccontrolDataSet()
        Assert.Equal(3, New conagendaTableAdapter().Fill(data.conagenda))
        ' Rows come back by date, then by hour compared as a number: the two entries of the
        ' earlier day come first, "8" ahead of "10" (as text "10" would sort first), then the
        ' later day's "9".
        Assert.Equal({"8", "10", "9"}, data.conagenda.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("HORAAGEND"))))

        ' EliminarPassados: the first row, then the delete by its DataSeguInt (text from a text box).
        Using connection As DbConnection = Connect(AdapterConnectionString)
            Dim first As String
            ' The first row of the view is the earliest entry, the one at hour 8.
            Using reader As DbDataReader = Command(connection, "select * from conagenda").ExecuteReader()
                reader.Read()
                Assert.Equal(New Date(2026, 2, 1), reader("DATAAGEND"))
                ' Trim turns the field into a String, so the delete gets text, as the program
                ' passes it from its text box.
                first = Trim(reader("DATASEGUINT"))
            End Using
            ' Deleting through the view with that text removes the underlying agenda row at hour
            ' 8, which the assertions below confirm.
            Command(connection, "delete from CONAGENDA where DataSeguInt = ?", first).ExecuteNonQuery()
        End Using
        Assert.Equal(2, agenda.Fill(data.agenda))
        Assert.DoesNotContain("8", data.agenda.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("hora"))))
    End Sub

    <Fact>
    Public Sub TempoComesBackLatestFirst()
        Dim adapter As New tempoTableAdapter()
        adapter.Insert(New Date(2026, 5, 1, 8, 0, 0))
        adapter.Insert(New Date(2026, 5, 3, 7, 0, 0))
        adapter.Insert(New Date(2026, 5, 1, 9, 0, 0))
        Dim data As New pccontrolDataSet()
        Assert.Equal(3, adapter.Fill(data.tempo))
        ' Newest first by the full timestamp: the later day's 07:00 comes before the earlier day's
        ' 09:00 and 08:00, so the time of day alone does not decide the order.
        Assert.Equal({New Date(2026, 5, 3, 7, 0, 0), New Date(2026, 5, 1, 9, 0, 0), New Date(2026, 5, 1, 8, 0, 0)},
                     data.tempo.Rows.Cast(Of DataRow).Select(Function(r) CDate(r("temp"))))
    End Sub

    <Fact>
    Public Sub ContelaFillsWithEveryAccount()
        Using connection As DbConnection = Connect(AdapterConnectionString)
            ' The two ? placeholders bind in order to id_utente and nome; the row goes into conte,
            ' and the contela adapter reads it back.
            Command(connection, "insert into conte (id_utente, nome) values (?, ?)", "1", "Ana").ExecuteNonQuery()
        End Using
        ' GetData builds and returns a new table instead of filling an existing one.
        Dim accounts As pccontrolDataSet.contelaDataTable = New contelaTableAdapter().GetData()
        Assert.Equal(1, accounts.Rows.Count)
        Assert.Equal("Ana", accounts.Rows(0)("nome"))
    End Sub

    <Fact>
    Public Sub PesquisaSavesTheSearchDatesOfTheDataSet()
        Dim data As New pccontrolDataSet()
        ' Only the start date is set, so pesqdatafinal is saved as a null and read back as
        ' DBNull.Value.
        Dim row As DataRow = data.pesquisa.NewRow()
        row("pesqdatainicial") = New Date(2026, 4, 1)
        data.pesquisa.Rows.Add(row)
        Dim adapter As New pesquisaTableAdapter()
        Assert.Equal(1, adapter.Update(data.pesquisa))
        Dim saved As pccontrolDataSet.pesquisaDataTable = adapter.GetData()
        Assert.Equal(New Date(2026, 4, 1), saved.Rows(0)("pesqdatainicial"))
        Assert.Equal(DBNull.Value, saved.Rows(0)("pesqdatafinal"))
    End Sub
End Class
