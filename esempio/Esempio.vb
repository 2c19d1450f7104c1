' Example of the library's use: Esempio.exe <service URL> <office code>
' Checks the service, prints its version and the caller's authorizations, lists the office's
' invoices and saves the first one's file without its signature envelope.
Module Esempio
    Function Main(args() As String) As Integer
        Dim servizio As New FatturaPassivaPA With {.Url = args(0)}
        Dim attivo, attivoSpecified As Boolean
        servizio.Contatto(attivo, attivoSpecified)
        Console.WriteLine("Contatto: " & attivo)
        If Not attivo Then Return 1
        Console.WriteLine("Versione: " & servizio.GetVersion())
        Dim autorizzazioni = servizio.GetAutorizzazioni()
        Console.WriteLine("Uffici in lettura: " & String.Join(", ", autorizzazioni.CodiciIpaAutorizzatiLettura))
        Console.WriteLine("Uffici in scrittura: " & String.Join(", ", autorizzazioni.CodiciIpaAutorizzatiScrittura))
        Dim fatture = servizio.GetFattureParam(args(1), Nothing, False, Nothing, False)
        Console.WriteLine("Fatture dell'ufficio " & args(1) & ": " & fatture.Length)
        For Each f In fatture
            Console.WriteLine("  {0}  {1:yyyy-MM-dd}  {2}  {3}", f.IdSdi, f.DataSdi, f.MittenteFattura, f.NomeFile)
        Next
        If fatture.Length = 0 Then Return 0
        Dim fattura = servizio.GetFatturaDisinbustata(fatture(0).IdSdi, True)
        Dim nome = fattura.DatiFattura.NomeFile
        If nome.EndsWith(".p7m", StringComparison.OrdinalIgnoreCase) Then nome = nome.Substring(0, nome.Length - 4)
        File.WriteAllBytes(nome, fattura.FileFattura)
        Console.WriteLine("Salvata " & Path.GetFullPath(nome) & " (" & fattura.FileFattura.Length & " byte)")
        Return 0
    End Function
End Module
