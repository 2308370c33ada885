' Stand-in for DevExpress.XtraTab: a tab control and its pages on the Windows Forms TabControl.
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Class XtraTabControl
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize
        Private ReadOnly _pages As XtraTabPageCollection
        ''' <summary>
        ''' Raised with the plain EventArgs of the index change; DevExpress passes
        ''' TabPageChangedEventArgs with the previous and new page.
        ''' </summary>
        Public Event SelectedPageChanged As EventHandler

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub New()
            _pages = New XtraTabPageCollection(Me)
        End Sub
        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
            Get
                Return _pages
            End Get
        End Property
        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedPageChanged(Me, e)
        End Sub
    End Class

    Public Class XtraTabPageCollection
        Implements IEnumerable
        Private ReadOnly _owner As TabControl
        Friend Sub New(owner As TabControl)
            _owner = owner
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As XtraTabPage
            Get
                Return DirectCast(_owner.TabPages(index), XtraTabPage)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _owner.TabPages.Count
            End Get
        End Property
        Public Sub Add(page As XtraTabPage)
            _owner.TabPages.Add(page)
        End Sub
        Public Sub AddRange(pages As XtraTabPage())
            _owner.TabPages.AddRange(pages)
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _owner.TabPages.GetEnumerator()
        End Function
    End Class

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject()
        Public ReadOnly Property PageClient As New AppearanceObject()
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        ''' <summary>
        ''' Header and PageClient settings are kept but not used in drawing, so they don't change
        ''' how the page looks, unlike in DevExpress.
        ''' </summary>
        Public ReadOnly Property Appearance As New PageAppearance()
    End Class

End Namespace
