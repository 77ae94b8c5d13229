''' <summary>
''' Example host: shows a MyButton above a UserControl1; the first argument sets MyProperty,
''' which is read back into the caption, and a click on MyButton calls DoSpecialFunction.
''' </summary>
Module Example

    Sub Main(ByVal args As String())
        Dim button As New MyButton() With {.BorderStyle = BorderStyle.FixedSingle}
        Dim control As New UserControl1() With {.BorderStyle = BorderStyle.FixedSingle, .Top = button.Bottom}
        If args.Length > 0 Then button.MyProperty = args(0)
        AddHandler button.Click, Sub() button.DoSpecialFunction()

        Dim form As New Form() With {.Text = button.MyProperty}
        form.Controls.AddRange(New Control() {button, control})
        Application.Run(form)
    End Sub

End Module
