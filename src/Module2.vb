''' <summary>
''' Reads an age and reports adulthood; Not v &lt; 18 makes 18 and above count as adult.
''' </summary>
Module Module2

    Sub Main()
        Dim v As Integer

        Console.Write("Ingrese su edad: ")
        v = Console.ReadLine()

        Console.WriteLine()

        If Not v < 18 Then
            Console.Write("Usted es mayor de edad!")
        Else
            Console.Write("Usted no es mayor de edad")
        End If

        Console.ReadLine()
    End Sub
End Module
