' Runs a screen in a process of its own, for the screens that end the program
' (Environment.Exit): what its message boxes say goes to standard output.
'  login user password ...: the pairs tried in turn on the sign-in screen.
'  sale: a new memo of today saved on the egg sale screen.
Public Module Driver
    Public Sub Main(ByVal args() As String)
        Screen.Echo = True
        Screen.Fresh("driver")
        If args(0) = "sale" Then
            Dim s As New SaleOthers
            s.Show()
            s.saveMaster.PerformClick()
        Else
            Dim f As New login
            f.Show()
            For n = 1 To args.Length - 1 Step 2
                Part(Of TextBox)(f, "u1").Text = args(n)
                Part(Of TextBox)(f, "pas").Text = args(n + 1)
                Part(Of Button)(f, "btn_Login").PerformClick()
            Next
        End If
        Console.WriteLine("Still running.")
    End Sub

    ''' <summary>Runs the driver with these arguments; gives what was said, one line each.</summary>
    Public Function Run(ByVal ParamArray args() As String) As String()
        Dim p As New Diagnostics.ProcessStartInfo("mono", """" & GetType(Driver).Assembly.Location & """ """ & String.Join(""" """, args) & """")
        p.UseShellExecute = False
        p.RedirectStandardOutput = True
        Using child = Diagnostics.Process.Start(p)
            Dim output = child.StandardOutput.ReadToEnd()
            child.WaitForExit()
            Return output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Trim()).ToArray()
        End Using
    End Function
End Module
