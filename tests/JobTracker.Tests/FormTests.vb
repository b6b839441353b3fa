''' <summary>
''' Every window of the program is built from its designer, icons and images included.
''' </summary>
Public Class FormTests
    Inherits JobTest

    <Fact>
    Public Sub EveryFormCanBeCreated()
        Dim forms = GetType(basMAIN).Assembly.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(Form)) AndAlso Not t.IsAbstract).ToList()
        Assert.True(forms.Count >= 20)
        For Each t As Type In forms
            Using f As Form = CType(Activator.CreateInstance(t), Form)
                Assert.NotNull(f)
            End Using
        Next
    End Sub
End Class
