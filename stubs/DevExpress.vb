' STAND-IN for DevExpress (XtraTab, XtraEditors.ProgressBarControl, Utils), which no registry
' serves here. A small replacement on Windows Forms' TabControl, TabPage and ProgressBar, with
' only the members that the program calls; look-and-feel settings are held and draw nothing.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils
    Public Enum FormatType
        None
        Numeric
    End Enum
End Namespace

Namespace DevExpress.XtraTab

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage

        Public Sub New(ByVal prevPage As XtraTabPage, ByVal page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
    End Class

    Public Class PageAppearance
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        ''' <summary>
        ''' Image is only held in this stub; DevExpress's XtraTabPage draws it in the page's tab
        ''' header.
        ''' </summary>
        Public Property Image As Image
        ''' <summary>
        ''' Appearance settings such as PageClient.BackColor are only held here and never change how
        ''' the page is painted, unlike DevExpress, which paints the page client with that colour
        ''' when UseBackColor is set.
        ''' </summary>
        Public ReadOnly Property Appearance As New PageAppearance
        ''' <summary>A page that is not enabled can't be selected.</summary>
        Public Property PageEnabled As Boolean = True
    End Class

    Public Class XtraTabPageCollection
        Private ReadOnly stránky As TabControl.TabPageCollection

        Friend Sub New(ByVal stránky As TabControl.TabPageCollection)
            Me.stránky = stránky
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As XtraTabPage
            Get
                Return DirectCast(stránky(index), XtraTabPage)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return stránky.Count
            End Get
        End Property

        Public Sub AddRange(ByVal pages As XtraTabPage())
            stránky.AddRange(pages)
        End Sub
    End Class

    ''' <summary>Raises SelectedPageChanged whenever the selected page changes.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Event SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)
        Private předchozí As XtraTabPage

        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
            Get
                Return New XtraTabPageCollection(MyBase.TabPages)
            End Get
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Protected Overrides Sub OnSelecting(ByVal e As TabControlCancelEventArgs)
            Dim stránka As XtraTabPage = TryCast(e.TabPage, XtraTabPage)
            If stránka IsNot Nothing AndAlso Not stránka.PageEnabled Then e.Cancel = True
            MyBase.OnSelecting(e)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim stránka As XtraTabPage = SelectedTabPage
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(předchozí, stránka))
            předchozí = stránka
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Class FormatInfo
        Public Property FormatType As Utils.FormatType
    End Class

    Public Class LookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

    Public Class ProgressBarProperties
        Implements ISupportInitialize
        Private ReadOnly bar As ProgressBar

        Friend Sub New(ByVal bar As ProgressBar)
            Me.bar = bar
        End Sub

        Public Property Maximum As Integer
            Get
                Return bar.Maximum
            End Get
            Set(ByVal value As Integer)
                bar.Maximum = value
            End Set
        End Property

        ''' <summary>
        ''' Step, PercentView and ShowTitle are only held: this bar draws no title and its
        ''' PerformStep uses ProgressBar.Step, whereas in DevExpress they set the step size and show
        ''' the position as a percentage title.
        ''' </summary>
        Public Property [Step] As Integer
        Public Property PercentView As Boolean = True
        Public Property ShowTitle As Boolean
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property LookAndFeel As New LookAndFeel

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A progress bar whose Text is its position; a value past the maximum shows as the maximum.</summary>
    Public Class ProgressBarControl
        Inherits ProgressBar
        Public ReadOnly Property Properties As ProgressBarProperties

        Public Sub New()
            Properties = New ProgressBarProperties(Me)
        End Sub

        <Browsable(True)> Public Overrides Property Text As String
            Get
                Return Value.ToString()
            End Get
            Set(ByVal value As String)
                Dim pozice As Integer = CInt(Val(value))
                Me.Value = Math.Max(Minimum, Math.Min(Maximum, pozice))
            End Set
        End Property
    End Class

End Namespace
