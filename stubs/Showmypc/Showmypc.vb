' Stand-in for the ShowMyPC remote-support program, which is a host program of its own and can't be
' had here: it only shows that it has started. stubs/start builds it and the web stand-in serves it
' as /showmypc.exe, the download that Mesimot offers when Showmypc.exe is missing.
Imports System.Windows.Forms

Module Showmypc
    Sub Main()
        Console.WriteLine("ShowMyPC stand-in started")
        Dim window As New Form With {.Text = "ShowMyPC"}
        window.Controls.Add(New Label With {.Text = "ShowMyPC stand-in: remote support started", .Dock = DockStyle.Fill})
        Application.Run(window)
    End Sub
End Module
