' Stand-in for the StrataFrame framework's form and controls, not the framework itself: the
' Windows Forms types with the properties that the program sets, which they keep.
Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class StandardForm
        Inherits Form

        Public Property PrimaryBusinessObject As MicroFour.StrataFrame.Business.BusinessLayer
    End Class

    Public Class GroupBox
        Inherits System.Windows.Forms.GroupBox

        Public Property IgnoreManageReadOnlyState As Boolean
        Public Property ParentContainer As ContainerControl
    End Class

    Public Class Button
        Inherits System.Windows.Forms.Button

        Public Property ParentContainer As ContainerControl
    End Class

End Namespace
