' The start: every form is built with its resources, and My.Resources finds every name it looks up.

Public Class StartTests
    <Fact>
    Sub EveryFormAndResourceLoads()
        PrepareHere()
        Dim app = GetType(VeldaVik.main).Assembly
        For Each t In app.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract)
            Assert.Empty(Run(Sub() CType(Activator.CreateInstance(t), Form).Dispose()))
        Next
        Dim res = app.GetType("VeldaVik.My.Resources.Resources")
        For Each p In res.GetProperties(BindingFlags.NonPublic Or BindingFlags.Static).Where(Function(x) x.PropertyType Is GetType(Drawing.Bitmap))
            Assert.NotNull(p.GetValue(Nothing))
        Next
    End Sub
End Class
