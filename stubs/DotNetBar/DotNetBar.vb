' Stand-in for DevComponents DotNetBar, a commercial Windows Forms library that no registry serves.
' It holds only the members that CcSoftPhone_Config calls: the styled form is a plain Form, the
' styled message box hands on to Windows Forms' MessageBox, and the style manager keeps its settings
' without drawing anything.

''' <summary>The form that Form1 inherits; a plain Windows Forms Form.</summary>
Public Class Office2007Form
    Inherits Form
End Class

''' <summary>Shows a message box through Windows Forms and returns its answer.</summary>
Public NotInheritable Class MessageBoxEx
    Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(text, caption, buttons, icon)
    End Function
End Class

Public Enum eStyle
    Office2007Blue
End Enum

''' <summary>A component that holds the style the designer sets on it.</summary>
Public Class StyleManager
    Inherits System.ComponentModel.Component

    Public Property ManagerStyle As eStyle
    Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        container.Add(Me)
    End Sub
End Class

Namespace Metro.ColorTables
    ''' <summary>The two colours the designer passes: the canvas colour and the base colour.</summary>
    Public Structure MetroColorGeneratorParameters
        Public ReadOnly CanvasColor As Color
        Public ReadOnly BaseColor As Color

        Public Sub New(ByVal canvasColor As Color, ByVal baseColor As Color)
            Me.CanvasColor = canvasColor
            Me.BaseColor = baseColor
        End Sub
    End Structure
End Namespace
