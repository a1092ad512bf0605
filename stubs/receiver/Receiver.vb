' Stand-in for the handheld receiver, which is a device and is not rebuilt here. It answers the
' commands that DalraVio sends: one CR-ended line in on standard input, one CR-ended reply out on
' standard output, command names in any case. Its arguments are the frequencies (Hz) that are on
' the air: "BY 1" answers busy while one of them is tuned. Each line received is also written to
' standard error, which stubs/run keeps as the receiver's log. stubs/run puts it behind a serial port.
Module Receiver

    ' Settings that are set with "XX value" and read back with "XX"
    Private ReadOnly Instellingen As New Dictionary(Of String, String) From {
        {"BC", "1"}, {"VMC", "1,0"}, {"SQ", "1,00"}, {"ATT", "0"}, {"MD", "0"}, {"LMP", "0"}}
    ' Step codes 0 to 9 in Hz, as the program's arrKanaalStepsize lists them
    Private ReadOnly StapHz() As Integer = {5000, 6250, 10000, 12500, 15000, 20000, 25000, 30000, 50000, 100000}
    ' 400 memories: the fields after "MR 0,nnn," and the names; Nothing is an empty slot
    Private ReadOnly Geheugen(399) As String
    Private ReadOnly Namen(399) As String
    Private ReadOnly OpDeLucht As New HashSet(Of Long)
    Private Frequentie As Long = 0

    Sub Main(ByVal args() As String)
        For Each strArg As String In args
            OpDeLucht.Add(CLng(strArg))
        Next
        Dim invoer As IO.Stream = Console.OpenStandardInput()
        Dim uitvoer As IO.Stream = Console.OpenStandardOutput()
        Dim regel As New Text.StringBuilder
        Dim teken As Integer = invoer.ReadByte()
        While teken >= 0
            If teken = 13 Then
                Console.Error.WriteLine(regel.ToString)
                Dim antwoord() As Byte = Text.Encoding.ASCII.GetBytes(Beantwoord(regel.ToString) & Chr(13))
                uitvoer.Write(antwoord, 0, antwoord.Length)
                uitvoer.Flush()
                regel.Clear()
            ElseIf teken <> 10 Then
                regel.Append(Chr(teken))
            End If
            teken = invoer.ReadByte()
        End While
    End Sub

    Function Beantwoord(ByVal strRegel As String) As String
        Dim delen() As String = strRegel.Split(New Char() {" "c}, 2)
        Dim strCommando As String = delen(0).ToUpperInvariant
        Dim strArg As String = If(delen.Length > 1, delen(1), Nothing)
        Dim velden() As String
        Dim nr As Integer
        Select Case strCommando
            Case "ID"
                Return "ID TH-F7"
            Case "BC", "VMC", "SQ", "ATT", "MD", "LMP"
                If strArg IsNot Nothing Then Instellingen(strCommando) = strArg
                Return strCommando & " " & Instellingen(strCommando)
            Case "FQ"
                ' fq <11-digit Hz>,<step code>: refused when the frequency is no whole number of steps
                velden = strArg.Split(","c)
                Dim hz As Long = CLng(velden(0))
                Dim code As Integer = CInt(velden(1))
                If code < 0 Or code > 9 OrElse hz Mod StapHz(code) <> 0 Then Return "N"
                Frequentie = hz
                Return "FQ " & strArg
            Case "BY"
                Return "BY 1," & If(OpDeLucht.Contains(Frequentie), "1", "0")
            Case "MW"
                ' MW 0,nnn,fields... stores a memory; MW 0,nnn alone erases it
                velden = strArg.Split(New Char() {","c}, 3)
                nr = CInt(velden(1))
                Geheugen(nr) = If(velden.Length > 2, velden(2), Nothing)
                If Geheugen(nr) Is Nothing Then Namen(nr) = Nothing
                Return "MW " & strArg
            Case "MR"
                nr = CInt(strArg.Split(","c)(1))
                If Geheugen(nr) Is Nothing Then Return "N"
                Return "MR 0," & nr.ToString("000") & "," & Geheugen(nr)
            Case "MNA"
                ' MNA nnn,name names a stored memory; MNA nnn reads the name
                velden = strArg.Split(New Char() {","c}, 2)
                nr = CInt(velden(0))
                If Geheugen(nr) Is Nothing Then Return "N"
                If velden.Length > 1 Then Namen(nr) = velden(1)
                Return "MNA " & nr.ToString("000") & "," & Namen(nr)
        End Select
        Return "?"
    End Function

End Module
