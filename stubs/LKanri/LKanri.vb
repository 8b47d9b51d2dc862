' Stand-in for LKanri.exe, the label printer maker's layout utility (a host program that can't be
' had): it names the layouts it finds in its folder, on the console and in LKanri.txt in the
' system's temporary folder, and ends.
Imports System.IO

Module LKanri

    Sub Main()
        ' Started as Label\LKanri.exe, its path may hold backslashes, which aren't separators here.
        Dim strDir As String = Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, Path.DirectorySeparatorChar))
        Dim strNames() As String = Directory.GetFiles(strDir, "*.mllay").Select(Function(strFile) Path.GetFileName(strFile)).ToArray()

        Array.ForEach(strNames, AddressOf Console.WriteLine)
        File.WriteAllLines(Path.Combine(Path.GetTempPath(), "LKanri.txt"), strNames)
    End Sub

End Module
