Imports System.ComponentModel

Public Class MyButton
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is added by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Change the usercontrol to the name button

    Private mMyProperty As String

    Public Property MyProperty() As String
        Get
            MyProperty = mMyProperty
        End Get
        Set(ByVal Value As String)

            mMyProperty = Value
        End Set
    End Property

    Public Sub DoSpecialFunction()
        ' Modal: blocks the caller until dismissed.
        MessageBox.Show("I'm a control")
    End Sub
End Class
