' Starts the stand-in at the proxy's default address, on a fresh data folder.
Public Class Backend
    Implements IDisposable
    ''' <summary>
    ''' Each fixture gets its own new temp folder, so baza.db is absent there and the Service1
    ''' constructor builds it from baza.sql; the tests therefore start from the same seeded data.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' Field initializers run in order, so Folder is set before this line uses it; the host listens
    ''' at the Url a new proxy has by default, so every proxy in the tests reaches it without
    ''' setting Url.
    ''' </summary>
    Private ReadOnly Host As ServiceModel.ServiceHost = Stub.Start(New Service1().Url, Folder)

    ''' <summary>
    ''' The host is closed before the folder is removed, so no call is still served while baza.db is
    ''' deleted with the folder.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Close()
        Directory.Delete(Folder, True)
    End Sub
End Class

' Each call goes through the proxy as a caller's would: XAsync with a TaskCompletionSource as its
' userState, and e.Result read in the XCompleted handler.
Public Class Service1Tests
    Implements IClassFixture(Of Backend)
    ''' <summary>
    ''' xUnit builds a new test class instance for each test, so each test gets its own proxy and
    ''' the handlers it adds don't pile up across tests; the Backend fixture, and so its database,
    ''' is shared by all of them.
    ''' </summary>
    Private ReadOnly P As New Service1

    ''' <summary>
    ''' Completes reply with the value read() gives, or faults it with whatever read() throws;
    ''' reading e.Result inside read() is how a failed or cancelled call becomes a faulted task.
    ''' </summary>
    Private Shared Sub Take(reply As TaskCompletionSource(Of Object), read As Func(Of Object))
        Try
            reply.SetResult(read())
        Catch ex As Exception
            reply.SetException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Waits at most 30 seconds, so a reply that never comes fails the test instead of hanging it;
    ''' Result rethrows a fault wrapped in an AggregateException.
    ''' </summary>
    Private Shared Function Got(reply As TaskCompletionSource(Of Object)) As Object
        Assert.True(reply.Task.Wait(30000))
        Return reply.Task.Result
    End Function

    Private Shared Function Table(reply As TaskCompletionSource(Of Object), name As String) As DataTable
        Return CType(Got(reply), DataSet).Tables(name)
    End Function

    <Fact>
    Sub HelloWorld_AnswersTheGreeting()
        Dim r As New TaskCompletionSource(Of Object)
        AddHandler P.HelloWorldCompleted, Sub(s, e) Take(e.UserState, Function() e.Result)
        P.HelloWorldAsync(r)
        Assert.Equal("Hello World", Got(r))
    End Sub

    <Fact>
    Sub XmlIntoDataSet_InfersTextOrTypedColumnsOrTakesEmplColumns()
        ' Extra is not a column of the stored Empl table, which tells the three read modes apart.
        Const Xml = "<NewDataSet><Empl><ID>7</ID><Ime>Zoran</Ime><Extra>x</Extra></Empl></NewDataSet>"
        Dim text As New TaskCompletionSource(Of Object), typed As New TaskCompletionSource(Of Object), empl As New TaskCompletionSource(Of Object)
        AddHandler P.XMLDataSetCompleted, Sub(s, e) Take(e.UserState, Function() e.Result)
        AddHandler P.XMLDataSet2Completed, Sub(s, e) Take(e.UserState, Function() e.Result)
        AddHandler P.XMLDataSet41Completed, Sub(s, e) Take(e.UserState, Function() e.Result)
        ' The three calls overlap; each reply lands in its own TaskCompletionSource through
        ' userState.
        P.XMLDataSetAsync(Xml, text)
        P.XMLDataSet2Async(Xml, typed)
        P.XMLDataSet41Async(Xml, empl)
        ' Auto mode infers every column as text, so ID reads back as "7" and Extra is kept.
        Assert.Equal("7", Table(text, "Empl").Rows(0)("ID"))
        Assert.Equal("x", Table(text, "Empl").Rows(0)("Extra"))
        ' InferTypedSchema infers a type from the value 7, so ID is no longer a String.
        Assert.IsNotType(Of String)(Table(typed, "Empl").Rows(0)("ID"))
        ' XMLDataSet41 fills the Empl schema from the database first, then IgnoreSchema reads only
        ' into those columns: Extra is dropped and ID takes the database's 64-bit integer type,
        ' hence 7L.
        Dim row = Table(empl, "Empl").Rows(0)
        Assert.Equal({"ID", "Ime", "Prezime", "FirmaID"}, From c As DataColumn In row.Table.Columns Select c.ColumnName)
        Assert.Equal(7L, row("ID"))
    End Sub

    <Fact>
    Sub GetEmpl_GivesEveryEmployee()
        Dim r As New TaskCompletionSource(Of Object)
        AddHandler P.GetEmplCompleted, Sub(s, e) Take(e.UserState, Function() e.Result)
        P.GetEmplAsync(r)
        Assert.Equal(5, Table(r, "Empl").Rows.Count)
    End Sub

    <Fact>
    Sub GetEmpl2_GivesTheEmployeeWithTheIdOrNoRows()
        Dim known As New TaskCompletionSource(Of Object), unknown As New TaskCompletionSource(Of Object)
        AddHandler P.GetEmpl2Completed, Sub(s, e) Take(e.UserState, Function() e.Result)
        P.GetEmpl2Async(1, known)
        ' No employee has ID 99; the reply still has to hold an Empl table, or Table gives Nothing
        ' and the row count check fails.
        P.GetEmpl2Async(99, unknown)
        Assert.Equal("Marko", Table(known, "Empl").Rows(0)("Ime"))
        Assert.Equal(0, Table(unknown, "Empl").Rows.Count)
    End Sub

    <Fact>
    Sub GetEmpl3_OverlappingCallsAreToldApartByUserState()
        Dim firm1 As New TaskCompletionSource(Of Object), firm2 As New TaskCompletionSource(Of Object)
        AddHandler P.GetEmpl3Completed, Sub(s, e) Take(e.UserState, Function() e.Result)
        P.GetEmpl3Async(1, firm1)
        P.GetEmpl3Async(2, firm2)
        Assert.Equal({"Marko", "Ana"}, From row As DataRow In Table(firm1, "Empl").Rows Select row("Ime"))
        Assert.Equal({"Petar"}, From row As DataRow In Table(firm2, "Empl").Rows Select row("Ime"))
    End Sub

    <Fact>
    Sub GetEmpl4_GivesTheEmployeesWithTheSurname()
        Dim r As New TaskCompletionSource(Of Object)
        AddHandler P.GetEmpl4Completed, Sub(s, e) Take(e.UserState, Function() e.Result)
        P.GetEmpl4Async("Markovic", r)
        ' SQLite integer columns are filled as Int64, so the IDs are compared as Long.
        Assert.Equal({1L, 2L}, From row As DataRow In Table(r, "Empl").Rows Select row("ID"))
    End Sub

    <Fact>
    Sub GetFirme_GivesEveryFirm()
        Dim r As New TaskCompletionSource(Of Object)
        AddHandler P.GetFirmeCompleted, Sub(s, e) Take(e.UserState, Function() e.Result)
        P.GetFirmeAsync(r)
        ' Picks the firm by ID so the check does not depend on row order, nor on firms that other
        ' tests add.
        Assert.Equal("Alfa", Table(r, "Firme").Select("ID = 1")(0)("Naziv"))
    End Sub

    <Fact>
    Sub UpdateEmpl_SavesAddedChangedAndDeletedRows()
        ' GetEmpl is called synchronously, so its rows arrive unchanged; only the three edits
        ' below are added, modified or deleted rows for Save's adapter to write.
        Dim r As New TaskCompletionSource(Of Object), ds = P.GetEmpl(), empl = ds.Tables("Empl")
        ' Adding one row and deleting another keeps the count at five, which
        ' GetEmpl_GivesEveryEmployee checks on this same shared database.
        empl.Rows.Add(10, "Nada", "Nikolic", 3)
        empl.Select("ID = 4")(0)("Ime") = "Jela"
        ' Delete only marks the row as deleted, so it is still sent, and the adapter issues a
        ' DELETE for it.
        empl.Select("ID = 5")(0).Delete()
        AddHandler P.UpdateEmplCompleted, Sub(s, e) Take(e.UserState, Function() e.Result)
        P.UpdateEmplAsync(ds, r)
        Dim stored = Table(r, "Empl")
        Assert.Equal("Nada", stored.Select("ID = 10")(0)("Ime"))
        Assert.Equal("Jela", stored.Select("ID = 4")(0)("Ime"))
        Assert.Empty(stored.Select("ID = 5"))
    End Sub

    <Fact>
    Sub UpdateDA_SavesANewFirm()
        Dim r As New TaskCompletionSource(Of Object), ds = P.GetFirme()
        ' Only Firme is in ds, so UpdateDA's Save skips the Empl update but still refills Empl
        ' into the reply.
        ds.Tables("Firme").Rows.Add(4, "Delta")
        AddHandler P.UpdateDACompleted, Sub(s, e) Take(e.UserState, Function() e.Result)
        P.UpdateDAAsync(ds, r)
        Assert.Equal("Delta", Table(r, "Firme").Select("ID = 4")(0)("Naziv"))
    End Sub

    <Fact>
    Sub BazaPostoji_TellsWhetherTheDatabaseExists()
        Dim baza As New TaskCompletionSource(Of Object), other As New TaskCompletionSource(Of Object)
        AddHandler P.BazaPostojiCompleted, Sub(s, e) Take(e.UserState, Function() e.Result)
        ' "baza" names the baza.db the fixture created in the data folder; "nema" names no file,
        ' so it gives 0.
        P.BazaPostojiAsync("baza", baza)
        P.BazaPostojiAsync("nema", other)
        Assert.Equal(1, Got(baza))
        Assert.Equal(0, Got(other))
    End Sub

    <Fact>
    Sub obaviSQLkomandu_GivesTheRowsAffected()
        Dim r As New TaskCompletionSource(Of Object)
        AddHandler P.obaviSQLkomanduCompleted, Sub(s, e) Take(e.UserState, Function() e.Result)
        ' Setting Naziv to itself changes no values, but SQLite counts each matched row, so 2
        ' means firms 1 and 2 exist.
        P.obaviSQLkomanduAsync("UPDATE Firme SET Naziv = Naziv WHERE ID < 3", r)
        Assert.Equal(2, Got(r))
    End Sub

    <Fact>
    Sub FailedCall_HasErrorAndResultThrows()
        Dim r As New TaskCompletionSource(Of Object)
        ' e.Result throws when e.Error is set, so Take faults the task; the Boolean never becomes
        ' its result.
        AddHandler P.obaviSQLkomanduCompleted, Sub(s, e) Take(e.UserState, Function() e.Error IsNot Nothing AndAlso e.Result = 0)
        P.obaviSQLkomanduAsync("NOT SQL", r)
        ' Wait wraps the fault in an AggregateException; inside it e.Result threw a
        ' TargetInvocationException whose inner exception is the SoapException the proxy made from
        ' the server's fault.
        Dim thrown = Assert.IsType(Of TargetInvocationException)(Assert.Throws(Of AggregateException)(Sub() r.Task.Wait()).InnerException)
        Assert.IsAssignableFrom(Of Web.Services.Protocols.SoapException)(thrown.InnerException)
    End Sub

    <Fact>
    Sub CancelledCall_IsCancelledAndResultThrows()
        Dim r As New TaskCompletionSource(Of Object)
        ' When e.Cancelled is set, reading e.Result throws an InvalidOperationException, which
        ' Take turns into the task's fault.
        AddHandler P.GetEmplCompleted, Sub(s, e) Take(e.UserState, Function() e.Cancelled AndAlso e.Result IsNot Nothing)
        P.GetEmplAsync(r)
        ' The cancel finds the pending call by the same userState r given to GetEmplAsync.
        P.CancelAsync(r)
        Assert.IsType(Of InvalidOperationException)(Assert.Throws(Of AggregateException)(Sub() r.Task.Wait()).InnerException)
    End Sub
End Class
