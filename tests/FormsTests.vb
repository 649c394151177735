Imports System.ComponentModel

Public Class FormsTests
    <Fact>
    Public Sub EveryFormIsCreatedWithItsResources()
        Dim asm = GetType(K_MAIN).Assembly
        For Each t In asm.GetTypes().Where(Function(x) x.IsSubclassOf(GetType(Form)))
            Using f = CType(Activator.CreateInstance(t, True), Form)
                If asm.GetManifestResourceInfo(t.FullName & ".resources") IsNot Nothing Then
                    Assert.IsType(Of Icon)(New ComponentResourceManager(t).GetObject("$this.Icon"))
                End If
            End Using
        Next
    End Sub
End Class
