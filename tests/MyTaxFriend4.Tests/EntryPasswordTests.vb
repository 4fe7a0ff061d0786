Public Class EntryPasswordTests
    <Fact>
    Public Sub FirstRunSetsThePasswordTwiceAndWritesTheDataFile()
        UI.Run(Sub()
                   Reply("=κλειδί", "=κλειδί")
                   Forms.LoginForm.Show()
                   Assert.True(File.Exists(RealDirectoryPath() & "mtf4.dat"))
                   Assert.True(Forms.LoginForm.Visible)
                   Assert.Equal({"Ορισμός κωδικού εισόδου", "Ορισμός κωδικού εισόδου"}, Captions)
               End Sub)
    End Sub
End Class
