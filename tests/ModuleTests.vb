Imports System.IO
Imports Xunit

' Console is shared by every module, so no two tests may run at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs one module's own Main against scripted console input and checks only the text
''' that Main prints.
''' </summary>
Public Class ModuleTests

    ' Runs a module's own Main with the given lines typed in, and returns what it printed.
    Private Shared Function Run(main As Action, ParamArray lines() As String) As String
        ' The original reader and writer are kept so the Finally block can put them back even if
        ' Main throws; otherwise later tests would read and write through this test's redirected
        ' streams.
        Dim oldIn = Console.In, oldOut = Console.Out
        Dim output As New StringWriter()
        ' Lines are joined with vbLf, and one more vbLf ends the last line, so each ReadLine in
        ' Main gets exactly one scripted line.
        Console.SetIn(New StringReader(String.Join(vbLf, lines) & vbLf))
        Console.SetOut(output)
        Try
            main()
        Finally
            Console.SetIn(oldIn)
            Console.SetOut(oldOut)
        End Try
        ' The captured text is read only after the console is restored, so nothing printed later
        ' can get into it.
        Return output.ToString()
    End Function

    <Theory>
    <InlineData("30000", "Meta Superada!")>
    <InlineData("25000", "Meta no superada :(")>
    Public Sub Module1_ChecksTheSalesTarget(ventas As String, expected As String)
        ' EndsWith passes only if the verdict is the last thing printed, with nothing after it,
        ' not even a newline.
        Assert.EndsWith(expected, Run(AddressOf Module1.Main, ventas))
    End Sub

    <Theory>
    <InlineData("18", "Usted es mayor de edad!")>
    <InlineData("17", "Usted no es mayor de edad")>
    Public Sub Module2_ChecksTheAdultAge(edad As String, expected As String)
        Assert.EndsWith(expected, Run(AddressOf Module2.Main, edad))
    End Sub

    <Theory>
    <InlineData("9", "3", "5", "El numero mayor es: 9")>
    <InlineData("3", "9", "5", "El numero mayor es: 9")>
    <InlineData("3", "5", "9", "El numero mayor es: 9")>
    <InlineData("7", "7", "2", "El numero mayor es: 7")>
    <InlineData("7", "7", "7", "Los numeros son iguales")>
    Public Sub Module3_PrintsTheLargest(x As String, y As String, z As String, expected As String)
        ' The cases put the largest value first, second and third, then test a tie for largest (7,
        ' 7, 2) and all three equal.
        Assert.EndsWith(expected, Run(AddressOf Module3.Main, x, y, z))
    End Sub

    <Theory>
    <InlineData("7", "El número es primo!")>
    <InlineData("9", "El número no es primo...")>
    <InlineData("1", "El número no es primo...")>
    Public Sub Module4_ChecksPrimes(numero As String, expected As String)
        ' One is expected to be reported as not prime.
        Assert.EndsWith(expected, Run(AddressOf Module4.Main, numero))
    End Sub

    <Fact>
    Public Sub Module5_CountsFrom1To100()
        ' Skip(2) drops the first two lines before the count. Take(101) keeps the 100 numbers plus
        ' the piece after "100", which must be empty.
        Dim lines = Run(AddressOf Module5.Main).Split(vbLf).Skip(2).Take(101).ToArray()
        Assert.Equal(Enumerable.Range(1, 100).Select(Function(n) n.ToString()).Append("").ToArray(), lines)
    End Sub

    <Fact>
    Public Sub Module6_CubesTheSumOfTenNumbers()
        Dim output = Run(AddressOf Module6.Main, "1", "2", "3", "4", "5", "6", "7", "8", "9", "10")
        ' 1 + 2 + … + 10 = 55, and 55³ = 166375.
        Assert.Contains("El cubo de la suma de los numeros ingresados es: 166375", output)
    End Sub

    <Fact>
    Public Sub Module7_CountsPassedComplementaryAndFailed()
        ' Averages 6, 5 and 5.5 (kept, not rounded), then 4.5.
        Dim output = Run(AddressOf Module7.Main, "4", "6", "6", "5", "5", "7", "4", "5", "4")
        ' The first input is the number of students, followed by two grades for each student.
        Assert.Contains("Nº Aprovados: 1" & vbLf & "Nº Complementarios: 2" & vbLf & "Nº Reprovados: 1", output)

        ' With zero students, all three counts are zero and no per-student prompt appears.
        output = Run(AddressOf Module7.Main, "0")
        Assert.Contains("Nº Aprovados: 0" & vbLf & "Nº Complementarios: 0" & vbLf & "Nº Reprovados: 0", output)
        Assert.DoesNotContain("Estudiante", output)
    End Sub

    <Fact>
    Public Sub Module8_PrintsFiveTablesOfNumbersFrom20To50()
        Dim seen As New List(Of Integer)
        ' Many runs, so that a number outside 20 to 50, or one never drawn at either end, shows.
        For attempt As Integer = 1 To 100
            ' Tables are separated by blank lines. Skip(1) drops the opening block before them.
            Dim tables = Run(AddressOf Module8.Main).Split(vbLf & vbLf, StringSplitOptions.RemoveEmptyEntries).Skip(1).Take(5).ToArray()
            Assert.Equal(5, tables.Length)
            For Each table In tables
                Dim lines = table.Split(vbLf)
                ' The multiplicand is read from the text before the first "x" on the table's first
                ' line.
                Dim num = CInt(lines(0).Split("x"c)(0))
                Assert.InRange(num, 20, 50)
                ' The table must be exactly ten lines, "nx1 = n" through "nx10 = 10n", with no
                ' extra line.
                Assert.Equal(Enumerable.Range(1, 10).Select(Function(m) num & "x" & m & " = " & num * m).ToArray(), lines)
                seen.Add(num)
            Next
        Next
        ' 100 runs of five tables give 500 draws, in which both 20 and 50 must appear.
        Assert.Equal(20, seen.Min())
        Assert.Equal(50, seen.Max())
    End Sub

    <Theory>
    <InlineData("5551234", "Pares: 2 4 " & vbLf & "Impares: 5 5 5 1 3 ", 2, 5)>
    <InlineData("", "Pares: " & vbLf & "Impares: ", 0, 0)>
    Public Sub Module9_ListsAndCountsEvenAndOddDigits(telefono As String, digits As String, pares As Integer, impares As Integer)
        ' For "5551234", the digits are listed in input order, each followed by a space. Empty
        ' input prints both labels and zero counts.
        Dim output = Run(AddressOf Module9.Main, telefono)
        Assert.Contains(digits, output)
        Assert.Contains("Números pares: " & pares & vbLf & "Números impares: " & impares, output)
    End Sub

    <Theory>
    <InlineData("1", "6", "Convirtiendo 6 a Binario..", "Respuesta: 110")>
    <InlineData("1", "0", "Convirtiendo 0 a Binario..", "Respuesta: 0")>
    <InlineData("2", "64", "Convirtiendo 64 a Octal..", "Respuesta: 100")>
    <InlineData("3", "255", "Convirtiendo 255 a Hexadecimal..", "Respuesta: FF")>
    Public Sub Module10_ConvertsADecimalNumber(opcion As String, numero As String, heading As String, answer As String)
        Dim output = Run(AddressOf Module10.Main, opcion, numero)
        ' The heading is followed by a blank line, then the answer. The cases include 0 in binary
        ' and the uppercase hex digits "FF".
        Assert.Contains("Ingrese número en base 10 a convertir: " & heading & vbLf & vbLf & answer & vbLf, output)
    End Sub

    <Fact>
    Public Sub Module10_Option4ExitsWithoutAskingForANumber()
        Dim output = Run(AddressOf Module10.Main, "4", "255")
        ' Option 4 ends output right after the menu prompt, so the "255" line is never read.
        Assert.EndsWith("Su opción es: ", output)
    End Sub

End Class
