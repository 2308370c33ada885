' Stand-in for DevExpress.XtraLayout and .XtraLayout.Utils: layout items keep the values the
' designers set (the grid's card view lays its fields out itself).
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property TextLocation As Locations
        Public Property TextToControlDistance As Integer
        Public Property AllowHotTrack As Boolean
        ''' <summary>
        ''' MinSize, MaxSize and SizeConstraintsType are only stored in this stub, unlike
        ''' DevExpress, where the Custom constraints type keeps the item's size between MinSize and
        ''' MaxSize while the layout is arranged.
        ''' </summary>
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Spacing As Utils.Padding
        Public Property Padding As Utils.Padding
        Public Property ImageAlignment As ContentAlignment
        Public Property ImageToTextDistance As Integer
        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class SimpleSeparator
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutItemTextOptions
        Public Property TextToControlDistance As Integer
    End Class

    Public Class LayoutItemCollection
        Inherits List(Of BaseLayoutItem)
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Public ReadOnly Property Items As New LayoutItemCollection()
        Public ReadOnly Property OptionsItemText As New LayoutItemTextOptions()
        Public Property GroupBordersVisible As Boolean = True
        Public Property ExpandButtonLocation As GroupElementLocation
    End Class

End Namespace

Namespace DevExpress.XtraLayout.Utils
    Public Structure Padding
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
    End Structure
End Namespace
