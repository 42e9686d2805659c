' Stands in for the Infragistics controls: UltraTextEditor is a plain TextBox (Multiline comes
' from TextBox); ISupportInitialize only because the designer casts to it.
Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
