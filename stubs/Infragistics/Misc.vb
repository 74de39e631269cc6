' Stand-in for the third-party control library, built on real WinForms controls.
' It declares only what this program calls.

Namespace Infragistics.Win.Misc

    ''' <summary>A WinForms Button, so AcceptButton, CancelButton and DialogResult work as usual.</summary>
    Public Class UltraButton
        Inherits Button
    End Class

    Public Class UltraLabel
        Inherits Label

        Public Property Appearance As Appearance = New Appearance()

    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements System.ComponentModel.ISupportInitialize

        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
