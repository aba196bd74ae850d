' Stand-in for the Infragistics WinForms controls: UltraButton and UltraLabel are the WinForms
' Button and Label with the extra properties the designer sets.
Namespace Infragistics.Win.Misc

    Public Class UltraButton
        Inherits Button

        Public Property Appearance As Appearance
        Public Property ButtonStyle As UIElementButtonStyle
    End Class

    Public Class UltraLabel
        Inherits Label

        Public Property Appearance As Appearance
    End Class

End Namespace
