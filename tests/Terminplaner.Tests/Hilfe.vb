' Forms share one UI state: the tests run one after another.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

' Helpers of the tests: a message loop that runs until a condition holds.
Module Hilfe
    Public Function Warten(bedingung As Func(Of Boolean), Optional sekunden As Integer = 10) As Boolean
        Dim ende = Date.Now.AddSeconds(sekunden)
        Do Until bedingung()
            If Date.Now > ende Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function
End Module
