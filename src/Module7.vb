''' <summary>
''' Reads a student count, then each student's grade average and attendance average, and classifies
''' the student by the mean of the two. A mean of 6 or more passes, 5 up to below 6 is
''' complementary, below 5 fails, and the three totals are printed last.
''' </summary>
Module Module7

    Sub Main()
        Dim aprobados, reprobados, complementarios As Integer
        Dim nota, asist, prom, estudiantes As Decimal

        aprobados = 0
        reprobados = 0
        complementarios = 0

        Console.Write("Ingrese la cantidad de estudiantes: ")
        estudiantes = Console.ReadLine()

        Console.WriteLine()

        For i As Decimal = 1 To estudiantes
            Console.WriteLine("Estudiante " & i)
            Console.Write("Nota promedio: ")
            nota = Console.ReadLine()
            Console.Write("Promedio de asistencia: ")
            asist = Console.ReadLine()
            Console.WriteLine()

            ' Grade 5.5 and attendance 6 give 5.75, a complementary case.
            prom = ((nota + asist) / 2)

            If prom >= 6 Then
                aprobados += 1
            ElseIf prom >= 5 And prom < 6 Then
                complementarios += 1
            ElseIf prom < 5 Then
                reprobados += 1
            End If

        Next

        Console.WriteLine()
        Console.WriteLine("Nº Aprovados: " & aprobados)
        Console.WriteLine("Nº Complementarios: " & complementarios)
        Console.WriteLine("Nº Reprovados: " & reprobados)

        Console.ReadLine()

    End Sub

End Module
