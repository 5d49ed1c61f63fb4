''' <summary>
''' Example: WebQuery QUERY URL prints what fktWebQuery returns for the query, and what
''' fktWebPost returns for "qry=" plus the query posted to the URL.
''' </summary>
Module Program

    Sub Main(ByVal args As String())
        Dim objWebServices As New PMBAS3264650.WebServices()
        Console.WriteLine("fktWebQuery: " & objWebServices.fktWebQuery(args(0)))
        Console.WriteLine("fktWebPost: " & objWebServices.fktWebPost("qry=" & args(0), args(1)))
    End Sub

End Module
