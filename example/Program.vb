' Does Rhino's part: creates the plug-in and loads it.
Module Program
    Sub Main()
        Dim plugIn As New MarineWeightSchedulePlugIn()
        Dim errorMessage As String = Nothing
        Console.WriteLine(If(plugIn.Load(errorMessage), "Loaded", errorMessage))
    End Sub
End Module
