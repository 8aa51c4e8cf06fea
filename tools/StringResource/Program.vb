Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Makes a page's string resource: reads the view (slices headed by &lt;!--@slice OFFSET LENGTH--&gt; lines), fills each slice
''' out to its length with spaces before its last line break, and writes the whole as Win32 resource 101 of type 0xEBB in a .res file.
''' Usage: StringResource VIEW RES
''' </summary>
Module Program

    Function Main(ByVal args As String()) As Integer
        Dim parts As String() = Regex.Split(File.ReadAllText(args(0)).Replace(vbCr, ""), "\n?<!--@slice (\d+) (\d+)-->\n")
        Dim view As New StringBuilder
        For i As Integer = 1 To parts.Length - 1 Step 3
            Dim slice As String = parts(i + 2)
            Dim length As Integer = Integer.Parse(parts(i + 1))
            If Integer.Parse(parts(i)) <> view.Length OrElse slice.Length > length Then
                Console.Error.WriteLine("{0}: error: slice {1} is not at its offset, or is longer than {2}", args(0), parts(i), length)
                Return 1
            End If
            Dim padAt As Integer = slice.LastIndexOf(vbLf)
            view.Append(slice.Insert(If(padAt < 0, slice.Length, padAt), New String(" "c, length - slice.Length)))
        Next
        Dim data As Byte() = Encoding.UTF8.GetBytes(view.ToString())
        Using res As New BinaryWriter(File.Create(args(1)))
            ' The empty entry that opens every .res file, then the resource's header and data.
            res.Write(New Byte() {0, 0, 0, 0, 32, 0, 0, 0, &HFF, &HFF, 0, 0, &HFF, &HFF, 0, 0})
            res.Write(New Byte(15) {})
            res.Write(data.Length)
            res.Write(32)
            res.Write(New Byte() {&HFF, &HFF, &HBB, &HE, &HFF, &HFF, 101, 0})
            res.Write(New Byte(15) {})
            res.Write(data)
            res.Write(New Byte((4 - data.Length Mod 4) Mod 4 - 1) {})
        End Using
        Return 0
    End Function

End Module
