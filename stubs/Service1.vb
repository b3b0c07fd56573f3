' Stand-in of the back end web service Service1, which can't be had here: a console program that
' serves the proxy's web methods with Mono's WCF on the SQLite database baza.db of its data folder.
<ServiceContract([Namespace]:="http://tempuri.org/"), XmlSerializerFormat,
 ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
Public Class Service1
    Private ReadOnly Folder As String, Db As SqliteConnection

    Public Sub New(folder As String)
        Me.Folder = folder
        Dim file = Path.Combine(folder, "baza.db"), fresh = Not IO.File.Exists(file)
        Db = New SqliteConnection("Data Source=" & file)
        Db.Open()
        If fresh Then obaviSQLkomandu(IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "baza.sql")))
    End Sub

    <OperationContract(Action:="http://tempuri.org/HelloWorld")>
    Public Function HelloWorld() As String
        Return "Hello World"
    End Function

    <OperationContract(Action:="http://tempuri.org/XMLDataSet")>
    Public Function XMLDataSet(xml As String) As DataSet
        Return Read(xml, New DataSet, XmlReadMode.Auto)
    End Function

    <OperationContract(Action:="http://tempuri.org/XMLDataSet2")>
    Public Function XMLDataSet2(xml As String) As DataSet
        Return Read(xml, New DataSet, XmlReadMode.InferTypedSchema)
    End Function

    <OperationContract(Action:="http://tempuri.org/XMLDataSet41")>
    Public Function XMLDataSet41(xml As String) As DataSet
        Dim ds As New DataSet
        Adapter("Empl").FillSchema(ds, SchemaType.Source, "Empl")
        Return Read(xml, ds, XmlReadMode.IgnoreSchema)
    End Function

    <OperationContract(Action:="http://tempuri.org/GetEmpl")>
    Public Function GetEmpl() As DataSet
        Return Query("Empl", "")
    End Function

    <OperationContract(Action:="http://tempuri.org/GetEmpl2")>
    Public Function GetEmpl2(id As Integer) As DataSet
        Return Query("Empl", " WHERE ID = @p", id)
    End Function

    <OperationContract(Action:="http://tempuri.org/GetEmpl3")>
    Public Function GetEmpl3(firmaID As Integer) As DataSet
        Return Query("Empl", " WHERE FirmaID = @p", firmaID)
    End Function

    <OperationContract(Action:="http://tempuri.org/GetEmpl4")>
    Public Function GetEmpl4(prezime As String) As DataSet
        Return Query("Empl", " WHERE Prezime = @p", prezime)
    End Function

    <OperationContract(Action:="http://tempuri.org/GetFirme")>
    Public Function GetFirme() As DataSet
        Return Query("Firme", "")
    End Function

    <OperationContract(Action:="http://tempuri.org/UpdateEmpl")>
    Public Function UpdateEmpl(ds As DataSet) As DataSet
        Return Save(ds, "Empl")
    End Function

    <OperationContract(Action:="http://tempuri.org/UpdateDA")>
    Public Function UpdateDA(ds As DataSet) As DataSet
        Return Save(ds, "Firme", "Empl")
    End Function

    <OperationContract(Action:="http://tempuri.org/BazaPostoji")>
    Public Function BazaPostoji(naziv As String) As Integer
        Return If(IO.File.Exists(Path.Combine(Folder, naziv & ".db")), 1, 0)
    End Function

    <OperationContract(Action:="http://tempuri.org/obaviSQLkomandu")>
    Public Function obaviSQLkomandu(sql As String) As Integer
        Using command As New SqliteCommand(sql, Db)
            Return command.ExecuteNonQuery()
        End Using
    End Function

    Private Shared Function Read(xml As String, ds As DataSet, mode As XmlReadMode) As DataSet
        ds.ReadXml(New StringReader(xml), mode)
        Return ds
    End Function

    Private Function Adapter(table As String, Optional where As String = "") As SqliteDataAdapter
        Return New SqliteDataAdapter("SELECT * FROM " & table & where, Db)
    End Function

    Private Function Query(table As String, where As String, Optional value As Object = Nothing) As DataSet
        Dim ds As New DataSet, da = Adapter(table, where)
        da.SelectCommand.Parameters.AddWithValue("@p", value)
        da.Fill(ds, table)
        Return ds
    End Function

    ' Saves the added, changed and deleted rows of each named table of ds, through a data adapter
    ' each, and returns those tables as now stored.
    Private Function Save(ds As DataSet, ParamArray tables() As String) As DataSet
        Dim stored As New DataSet
        For Each table In tables
            Dim da = Adapter(table), builder As New SqliteCommandBuilder(da)
            If ds.Tables.Contains(table) Then da.Update(ds, table)
            da.Fill(stored, table)
        Next
        Return stored
    End Function
End Class

Public Module Program
    ' Opens Service1 on a BasicHttpBinding at url, on the data folder's baza.db, and returns its host.
    Public Function Start(url As String, folder As String) As ServiceHost
        Dim host As New ServiceHost(New Service1(folder))
        host.AddServiceEndpoint(GetType(Service1), New BasicHttpBinding, url)
        host.Open()
        Return host
    End Function

    Sub Main(args As String())
        Dim url = If(args.Length > 0, args(0), "http://localhost:8080/Service1.asmx")
        Start(url, If(args.Length > 1, args(1), "."))
        Console.WriteLine("Service1 serves at " & url)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
