''' <summary>
''' Reads a sales amount and prints whether it exceeds the 25000 target; exactly 25000 counts as not
''' reached.
''' </summary>
Module Module1

    Sub Main()
        Dim v As Integer

        Console.Write("Ingrese cantidad obtenida de sus ventas: ")
        v = Console.ReadLine()

        Console.WriteLine()

        If v > 25000 Then
            Console.Write("Meta Superada!")
        Else
            Console.Write("Meta no superada :(")
        End If

        Console.ReadLine()
    End Sub
End Module
