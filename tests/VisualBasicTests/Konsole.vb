Imports System.IO

' The tests swap Console.Out and Console.In, so they must not run in parallel.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a demo as its user does, with the given answers on its input: a sub called with the
''' console captured, or the program's exe started under mono.
''' </summary>
Module Konsole

    Function Ausgabe(demo As Action, Optional eingabe As String = "") As String
        Dim alteAusgabe = Console.Out
        Dim alteEingabe = Console.In
        Dim mitschrift As New StringWriter()
        Console.SetOut(mitschrift)
        Console.SetIn(New StringReader(eingabe))
        Try
            demo()
        Finally
            Console.SetOut(alteAusgabe)
            Console.SetIn(alteEingabe)
        End Try
        Return mitschrift.ToString()
    End Function

    Function Zeilen(text As String) As String()
        Return text.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>How many queries a DataContext's Log shows: it ends each with a "-- Context:" line.</summary>
    Function Abfragen(text As String) As Integer
        Return Zeilen(text).Count(Function(zeile) zeile.StartsWith("-- Context:"))
    End Function

    Function ProgrammAusgabe(exe As String, Optional eingabe As String = "") As String
        Dim start As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe)) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Using programm = Process.Start(start)
            programm.StandardInput.Write(eingabe)
            programm.StandardInput.Close()
            Dim text = programm.StandardOutput.ReadToEnd()
            programm.WaitForExit()
            Assert.Equal(0, programm.ExitCode)
            Return text
        End Using
    End Function

End Module
