' Declares a Windows Forms dialog as a partial class, whose constructor runs InitializeComponent
' and whose WithEvents fields expose buttons, check boxes, radio buttons, group boxes and a panel
' so event handlers can attach to them; Dispose releases the component container before the base
' form's own cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Phoneme
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit Dispose, not during finalization, and
            ' it may be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CouleurOU As Button
    Friend WithEvents CheckBoxOU As CheckBox
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents Panel36 As Panel
    Friend WithEvents CouleurEZ As Button
    Friend WithEvents CheckBoxEZ As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents souligne As CheckBox
    Friend WithEvents gras As CheckBox
    Friend WithEvents OK As Button
    Friend WithEvents Cancel As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents EnregistrerSelection As Button
    Friend WithEvents ChargerSelection As Button
    Friend WithEvents ChargerCouleur As Button
    Friend WithEvents EnregistrerConfig As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents BtnDeselectionner As Button
    Friend WithEvents BtnRAZ As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Surligne As RadioButton
    Friend WithEvents col As RadioButton
    ''' <summary>
    ''' A plain private Integer, unlike the WithEvents fields, so it holds state rather than a
    ''' control.
    ''' </summary>
    Private index As Integer
End Class
