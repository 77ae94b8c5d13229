Option Strict On
Option Explicit On 

Imports System.ComponentModel

''' <summary>
''' Empty starter control; the Designer partial file supplies InitializeComponent, the components
''' container and Dispose.
''' </summary>
Public Class UserControl1
    Inherits System.Windows.Forms.UserControl

    ' Visual Studio creates code here when you add components
    ' or modify the form.  Don't manually add code here because
    ' it may corrupt the code that Visual Studio generates here.
    Public Sub New()
        MyBase.New()

        'This call is added by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
