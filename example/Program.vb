' Calls one operation of the key-check service at the address that App.config sets:
'   Example.exe <operation> [argument ...]     e.g. Example.exe pwdReg K1 pw L7
Module Program
    Sub Main(ByVal args() As String)
        Dim service As New Service1()
        Console.WriteLine(CallByName(service, args(0), CallType.Method, args.Skip(1).ToArray()))
    End Sub
End Module
