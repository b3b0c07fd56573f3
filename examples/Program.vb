' Prints the firms of the web service Service1 and the employees of each: GetFirmeAsync, then
' GetEmpl3Async for each firm. The service's address may be given as the first argument.
Module Program
    Private ReadOnly Pending As New Threading.CountdownEvent(1)

    Sub Main(args As String())
        Dim service As New Service1
        If args.Length > 0 Then service.Url = args(0)
        AddHandler service.GetFirmeCompleted,
            Sub(s, e)
                For Each firm As DataRow In e.Result.Tables("Firme").Rows
                    Pending.AddCount()
                    service.GetEmpl3Async(firm("ID"), firm("Naziv"))
                Next
                Pending.Signal()
            End Sub
        AddHandler service.GetEmpl3Completed,
            Sub(s, e)
                Dim text = e.UserState & ":"
                For Each empl As DataRow In e.Result.Tables("Empl").Rows
                    text &= " " & empl("Ime") & " " & empl("Prezime") & ";"
                Next
                Console.WriteLine(text)
                Pending.Signal()
            End Sub
        service.GetFirmeAsync()
        Pending.Wait()
    End Sub
End Module
