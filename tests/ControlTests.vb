''' <summary>
''' xUnit facts that each build fresh controls, with no state shared between tests. They check
''' MyButton's single child label, its size and the MyProperty round-trip, that DoSpecialFunction
''' opens a modal form, and that disposing a host form also disposes an added UserControl1.
''' </summary>
Public Class ControlTests

    <Fact>
    Public Sub MyButtonShowsItsLabel()
        Dim button As New MyButton()
        Dim label As Control = Assert.Single(button.Controls.Cast(Of Control)())
        Assert.Equal("Label1", label.Text)
        Assert.Equal(New Size(184, 104), button.Size)
        ' Contains with a rectangle passes only if the label's whole bounds lie inside the client
        ' area, not merely overlap it.
        Assert.True(button.ClientRectangle.Contains(label.Bounds))
    End Sub

    <Fact>
    Public Sub MyPropertyKeepsAString()
        Dim button As New MyButton()
        Assert.Null(button.MyProperty)
        button.MyProperty = "Hello"
        Assert.Equal("Hello", button.MyProperty)
    End Sub

    <Fact>
    Public Sub DoSpecialFunctionShowsAModalMessage()
        Dim closed As Boolean = False
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each form As Form In Application.OpenForms
                    ' Only a modal form is closed, and closing it ends the modal loop so
                    ' DoSpecialFunction can return.
                    If form.Modal Then
                        timer.Stop()
                        form.Close()
                        closed = True
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        ' Ticks are only handled while the message box's modal loop runs.
        Call New MyButton().DoSpecialFunction()
        timer.Dispose()
        ' If no modal form ever appeared, closed stays False and the test fails.
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub UserControl1IsHostedAndDisposed()
        Dim form As New Form()
        Dim control As New UserControl1()
        form.Controls.Add(control)
        form.Dispose()
        Assert.True(control.IsDisposed)
    End Sub

End Class
