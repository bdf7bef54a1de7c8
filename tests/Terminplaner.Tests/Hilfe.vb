Imports System.Reflection

' Helpers of the tests: a message loop that runs until a condition holds, and access to the forms' controls.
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

    Public Function Feld(Of T)(ziel As Object, name As String) As T
        Dim typ = ziel.GetType()
        Do While typ IsNot Nothing
            Dim f = typ.GetField("_" & name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If f Is Nothing Then f = typ.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If f IsNot Nothing Then Return CType(f.GetValue(ziel), T)
            typ = typ.BaseType
        Loop
        Throw New MissingFieldException(name)
    End Function
End Module
