''' <summary>
''' Starts the main window behind the login for each of six model names and checks that it is an MDI
''' container, that OperatePower is 1, and that the tree has at least two roots with children under
''' the first.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class StartTests

    <Test>
    Public Sub StartBuildsTheTreeOfEachModel()
        For Each model In {"EVRILIN", "EVRILINE", "EVRILINA", "EVRILINS", "RPU560A", "RPU560B"}
            Dim main = StartMain(model)
            Try
                Assert.That(OperatePower, [Is].EqualTo(1), model)
                Assert.That(main.IsMdiContainer, model)
                Assert.That(main.TreeView1.Nodes.Count, [Is].GreaterThanOrEqualTo(2), model)
                Assert.That(main.TreeView1.Nodes(0).Nodes.Count, [Is].GreaterThan(0), model)
            Finally
                main.Dispose()   ' Close would end the process (FrmMain_FormClosing calls End)
            End Try
        Next
    End Sub
End Class
