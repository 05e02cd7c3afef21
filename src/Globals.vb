''' <summary>
''' Reads a resource embedded in the entry assembly, named by the assembly name plus pic, and
''' returns it as a base64 data URI whose prefix always says PNG.
''' </summary>
Public Module Globals
    Function ImageBase64(pic As String) As String
        Dim dataPrefix = "data:image/png;base64,"
        Dim a = Reflection.Assembly.GetEntryAssembly
        Dim NS = a.GetName.Name.ToString
        Dim s = a.GetManifestResourceStream(NS & "." & pic)
        Dim ms = New IO.MemoryStream()
        s.CopyTo(ms)
        s.Close()
        Dim imgData As String = Convert.ToBase64String(ms.ToArray)
        ms.Close()
        Return dataPrefix & imgData
    End Function

End Module
