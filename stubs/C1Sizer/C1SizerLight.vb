' Stand-in for ComponentOne's C1SizerLight (C1.Win.C1Sizer), which no package registry here
' serves. Only what Form1 calls: New(IContainer), ISupportInitialize and SetAutoResize. A control
' set to auto-resize has its children's bounds and font sizes scaled in proportion to its size,
' measured from the layout that it has when initialisation ends (EndInit).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace C1.Win.C1Sizer
    Public Class C1SizerLight
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly autoResized As New List(Of Control)
        Private ReadOnly designSizes As New Dictionary(Of Control, Size)
        Private ReadOnly designBounds As New Dictionary(Of Control, Rectangle)
        Private ReadOnly designFontSizes As New Dictionary(Of Control, Single)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetAutoResize(ByVal control As Control, ByVal value As Boolean)
            If value AndAlso Not autoResized.Contains(control) Then
                autoResized.Add(control)
                AddHandler control.Resize, AddressOf Control_Resize
            ElseIf Not value AndAlso autoResized.Remove(control) Then
                RemoveHandler control.Resize, AddressOf Control_Resize
                designSizes.Remove(control)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' Records the layout that later sizes are scaled from.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each control In autoResized
                designSizes(control) = control.ClientSize
                For Each child As Control In control.Controls
                    designBounds(child) = child.Bounds
                    designFontSizes(child) = child.Font.Size
                Next
            Next
        End Sub

        Private Sub Control_Resize(ByVal sender As Object, ByVal e As EventArgs)
            Dim control As Control = sender
            ' Before its window exists, a control keeps the layout that the framework gives it (its
            ' own scaling to the system font); a minimised window has no size to scale to.
            If Not designSizes.ContainsKey(control) OrElse Not control.IsHandleCreated OrElse control.ClientSize.Width = 0 OrElse control.ClientSize.Height = 0 Then
                Return
            End If
            Dim design As Size = designSizes(control)
            Dim scaleX As Single = control.ClientSize.Width / design.Width
            Dim scaleY As Single = control.ClientSize.Height / design.Height
            control.SuspendLayout()
            For Each child As Control In control.Controls
                If designBounds.ContainsKey(child) Then
                    Dim bounds As Rectangle = designBounds(child)
                    child.Bounds = New Rectangle(bounds.X * scaleX, bounds.Y * scaleY, bounds.Width * scaleX, bounds.Height * scaleY)
                    child.Font = New Font(child.Font.FontFamily, designFontSizes(child) * Math.Min(scaleX, scaleY), child.Font.Style, child.Font.Unit)
                End If
            Next
            control.ResumeLayout()
        End Sub
    End Class
End Namespace
