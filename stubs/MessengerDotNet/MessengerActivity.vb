' Stand-in for the MessengerDotNet library: the messenger it talks to can't be had here, so
' SetActivity writes what the messenger would show as one line on standard output.

Public Enum MessengerActivityType
    Music = 0
    Games
    Office
End Enum

Public Class MessengerActivity
    Public Shared Sub SetActivity(type As MessengerActivityType, enabled As Boolean, text As String)
        If enabled Then
            Console.WriteLine("{0} on: {1}", type, text)
        Else
            Console.WriteLine("{0} off", type)
        End If
    End Sub
End Class
