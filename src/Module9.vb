''' <summary>
''' Reads a phone number as text and sorts each character into even or odd digits. A first pass
''' counts them, then two more passes print the even digits and the odd digits in input order, and
''' the counts come last. Each one-character substring is converted to a number for Mod, so "5"
''' counts as odd.
''' </summary>
Module Module9

    <STAThread()>
    Sub Main()
        Dim par_count, impar_count As Integer
        par_count = 0
        impar_count = 0

        Console.WriteLine("Vea cuantos números pares e impares posee su numero telefonico!")
        Console.Write("Ingrese su número de telefono: ")
        Dim num As String
        num = Console.ReadLine()

        Console.WriteLine()

        ' Empty input skips all three loops and prints zero for both counts.
        For x As Integer = 0 To num.Length - 1
            If num.Substring(x, 1) Mod 2 = 0 Then
                par_count += 1
            Else
                impar_count += 1
            End If
        Next

        Console.Write("Pares: ")
        For x As Integer = 0 To num.Length - 1
            If num.Substring(x, 1) Mod 2 = 0 Then
                Console.Write(num.Substring(x, 1) & " ")
            End If
        Next

        Console.WriteLine()
        Console.Write("Impares: ")
        For x As Integer = 0 To num.Length - 1
            If num.Substring(x, 1) Mod 2 <> 0 Then
                Console.Write(num.Substring(x, 1) & " ")
            End If
        Next

        Console.WriteLine()
        Console.WriteLine()
        Console.WriteLine("Números pares: " & par_count)
        Console.WriteLine("Números impares: " & impar_count)

        Console.ReadLine()

    End Sub

End Module
