Imports System.Drawing
Imports System.Reflection
Imports System.Resources
Imports WELRIVIA.NET

Public Class FormsTests
    Public Sub New()
        World.Build()
    End Sub

    ''' <summary>
    ''' Creates every form and control of the program once, as the program opens them: after the
    ''' login, with a unit selected. Parameters get "" or a new default value (0, False, New unititem,
    ''' New charitem, ...). Other errors than missing resources come from state the callers set up
    ''' and do not count here.
    ''' </summary>
    <Fact>
    Public Sub EveryFormOpensWithItsResourcesAndTheMapDrawsItsTiles()
        Dim main As WELRIVIA_MAIN = World.MainWindow()
        ' Unit_ausschiffen takes the selected unit; without one it asks for one in a message box.
        Dim noSelection As Boolean = main.UnitHelper.count() = 0
        If noSelection Then main.UnitHelper.additem(New unititem)
        Dim current As Type = Nothing
        Dim failures As New List(Of String)
        ' A message box would wait for a click forever: the timer closes it and the test fails.
        Dim timer As New Timer With {.Interval = 500}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                       failures.Add(current.Name & " shows the message box " & box.Text)
                                       box.Close()
                                   Next
                               End Sub
        timer.Start()
        For Each t As Type In GetType(Start).Assembly.GetTypes().Where(Function(x) GetType(Control).IsAssignableFrom(x))
            current = t
            Dim ctor As ConstructorInfo = t.GetConstructors(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance).First()
            Dim args As Object() = ctor.GetParameters().Select(Function(p) If(p.ParameterType Is GetType(String), "", Activator.CreateInstance(p.ParameterType))).ToArray()
            Try
                CType(ctor.Invoke(args), Control).Dispose()
            Catch ex As Exception
                Dim e As Exception = ex
                Do Until e Is Nothing OrElse TypeOf e Is MissingManifestResourceException
                    e = e.InnerException
                Loop
                If e IsNot Nothing Then failures.Add(t.Name & ": " & e.Message)
            End Try
        Next
        timer.Dispose()
        If noSelection Then main.UnitHelper.clearList()
        Assert.Empty(failures)

        ' The tiles are drawn from the images of My.Resources, all the blank placeholder (56 x 64).
        Assert.Equal(New Size(56, 64), main.m_mapHelper(27, 8).GetPicture().Size)
    End Sub
End Class
