Imports Microsoft.Win32
Friend Module Load

    Sub Main()
        DatabaseDirectory = IO.Path.Combine(Application.StartupPath, "Database")
        ' Creating the folder raises no error when it already exists, so every startup can call
        ' it.
        IO.Directory.CreateDirectory(DatabaseDirectory)
        ainfo = New MyclsAssemblyInfo(GetType(Load))
        ' Blocks here until the main form closes, which ends the program.
        Application.Run(New frmMain)
    End Sub

End Module
