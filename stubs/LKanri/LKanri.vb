' Stand-in for LKanri.exe, the label printer maker's layout utility (a host program that can't be
' had): it names the layouts it finds in its folder and ends.
Module LKanri

    Sub Main()
        For Each strFile As String In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.mllay")
            Console.WriteLine(IO.Path.GetFileName(strFile))
        Next
    End Sub

End Module
