' Stand-in for the control arrays of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6),
' which is not to be had here. An array keeps the designer's elements by index and raises the element events
' that the programs handle on the array, with the element as sender.

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public MustInherit Class BaseControlArray(Of T As {Control, New})
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly elements As New Dictionary(Of Short, T)

        Protected Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Default Public ReadOnly Property Item(index As Short) As T
            Get
                Return elements(index)
            End Get
        End Property

        Public Sub SetIndex(element As T, index As Short)
            elements(index) = element
            HookUpElementEvents(element)
        End Sub

        Public Function GetIndex(element As T) As Short
            Return elements.First(Function(pair) pair.Value Is element).Key
        End Function

        ' Creates element index as a copy of element 0 on the same parent, hidden until the code shows it.
        Public Sub Load(index As Short)
            Dim first = elements(0)
            Dim copy As New T()
            For Each p As PropertyDescriptor In TypeDescriptor.GetProperties(first, {BrowsableAttribute.Yes})
                If Not p.IsReadOnly AndAlso p.Name <> "Name" AndAlso p.ShouldSerializeValue(first) Then
                    p.SetValue(copy, p.GetValue(first))
                End If
            Next
            copy.Name = first.Name.Substring(0, first.Name.LastIndexOf("_"c) + 1) & index
            copy.Visible = False
            first.Parent.Controls.Add(copy)
            SetIndex(copy, index)
        End Sub

        Protected Overridable Sub HookUpElementEvents(element As T)
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)
        Public Event Click As EventHandler

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub HookUpElementEvents(element As Label)
            AddHandler element.Click, Sub(sender, e) RaiseEvent Click(sender, e)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)
        Public Event Leave As EventHandler
        Public Event KeyPress As KeyPressEventHandler

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub HookUpElementEvents(element As TextBox)
            AddHandler element.Leave, Sub(sender, e) RaiseEvent Leave(sender, e)
            AddHandler element.KeyPress, Sub(sender, e) RaiseEvent KeyPress(sender, e)
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray(Of CheckBox)
        Public Event CheckStateChanged As EventHandler

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub HookUpElementEvents(element As CheckBox)
            AddHandler element.CheckStateChanged, Sub(sender, e) RaiseEvent CheckStateChanged(sender, e)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)
        Public Event CheckedChanged As EventHandler

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub HookUpElementEvents(element As RadioButton)
            AddHandler element.CheckedChanged, Sub(sender, e) RaiseEvent CheckedChanged(sender, e)
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits BaseControlArray(Of PictureBox)

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ' The ADO data control has no Windows Forms control here; the one ADODCArray in the code has no elements.
    Public Class ADODCArray
        Inherits BaseControlArray(Of Control)

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace
