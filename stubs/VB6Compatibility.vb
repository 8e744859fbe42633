' Stand-in for the control arrays of Microsoft.VisualBasic.Compatibility.VB6 (LabelArray,
' TextBoxArray, GroupBoxArray), which this machine does not have: each keeps its controls by index.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public MustInherit Class BaseControlArray(Of T As System.Windows.Forms.Control)
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly controls As New System.Collections.Generic.Dictionary(Of Short, T)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Unlike the library's arrays, this stub has only SetIndex and the indexer: no Count,
        ''' GetIndex, Load or Unload, and no array-wide events raised for its controls.
        ''' </summary>
        Public Sub SetIndex(ByVal control As T, ByVal index As Short)
            controls(index) = control
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Short) As T
            Get
                Return controls(index)
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of System.Windows.Forms.Label)
        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of System.Windows.Forms.TextBox)
        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class GroupBoxArray
        Inherits BaseControlArray(Of System.Windows.Forms.GroupBox)
        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace
