' Stand-in for the third-party control library, built on real WinForms controls.
' It declares only what this program calls.

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Enum GroupStyle
        LargeImagesWithText
        SmallImagesWithText
    End Enum

    Public Enum UltraExplorerBarStyle
        Listbar
        ExplorerBar
    End Enum

    ''' <summary>
    ''' A scrolling panel that shows each visible group as a header with a button for each of its
    ''' visible items. Clicking a button raises ItemClick; setting SelectedGroup or ActiveItem from
    ''' code only highlights.
    ''' </summary>
    Public Class UltraExplorerBar
        Inherits FlowLayoutPanel
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly mTips As New ToolTip()
        Private ReadOnly mBold As New Font(Control.DefaultFont, FontStyle.Bold)
        Private mInitializing As Boolean
        Private mSelectedGroup As UltraExplorerBarGroup
        Private mActiveItem As UltraExplorerBarItem

        Public Event ItemClick As EventHandler(Of ItemEventArgs)

        Public Sub New()
            Groups = New UltraExplorerBarGroupsCollection(Me)
            FlowDirection = System.Windows.Forms.FlowDirection.TopDown
            WrapContents = False
            AutoScroll = True
        End Sub

        Public ReadOnly Property Groups As UltraExplorerBarGroupsCollection
        Public ReadOnly Property GroupSettings As UltraExplorerBarGroupSettings = New UltraExplorerBarGroupSettings()
        ''' <summary>
        ''' ImageSizeLarge, Style and UseOsThemes are stored and never read by this stub: whatever
        ''' they hold, every visible group is drawn as a bold header followed by one plain button
        ''' per visible item, whereas in the library they change how the bar is drawn.
        ''' </summary>
        Public Property ImageSizeLarge As Size
        Public Property Style As UltraExplorerBarStyle
        Public Property UseOsThemes As DefaultableBoolean

        Public Property SelectedGroup As UltraExplorerBarGroup
            Get
                Return mSelectedGroup
            End Get
            Set(value As UltraExplorerBarGroup)
                mSelectedGroup = value
                Highlight()
            End Set
        End Property

        Public Property ActiveItem As UltraExplorerBarItem
            Get
                Return mActiveItem
            End Get
            Set(value As UltraExplorerBarItem)
                mActiveItem = value
                Highlight()
            End Set
        End Property

        ''' <summary>Builds the headers and buttons again from the groups and items.</summary>
        Friend Sub Rebuild()
            If mInitializing Then Return
            SuspendLayout()
            Do While Controls.Count > 0
                Controls(0).Dispose()
            Loop
            For Each group As UltraExplorerBarGroup In Groups
                If Not group.Visible Then Continue For
                Dim header As New Label()
                header.Text = group.Text
                header.Tag = group
                header.Height = 24
                header.TextAlign = ContentAlignment.MiddleLeft
                header.Font = mBold
                Controls.Add(header)
                For Each item As UltraExplorerBarItem In group.Items
                    If Not item.Visible Then Continue For
                    Dim button As New Button()
                    button.Text = item.Text
                    button.Tag = item
                    button.Height = 30
                    mTips.SetToolTip(button, item.ToolTipText)
                    AddHandler button.Click, AddressOf ItemButtonClick
                    Controls.Add(button)
                Next
            Next
            FitWidths()
            Highlight()
            ResumeLayout()
        End Sub

        Private Sub Highlight()
            For Each child As Control In Controls
                If TypeOf child.Tag Is UltraExplorerBarGroup Then
                    child.BackColor = If(child.Tag Is mSelectedGroup, SystemColors.Highlight, SystemColors.ControlDark)
                    child.ForeColor = If(child.Tag Is mSelectedGroup, SystemColors.HighlightText, SystemColors.ControlText)
                Else
                    child.Font = If(child.Tag Is mActiveItem, mBold, Nothing)
                End If
            Next
        End Sub

        Private Sub FitWidths()
            For Each child As Control In Controls
                child.Width = Math.Max(0, ClientSize.Width - child.Margin.Horizontal)
            Next
        End Sub

        Protected Overrides Sub OnClientSizeChanged(e As System.EventArgs)
            MyBase.OnClientSizeChanged(e)
            FitWidths()
        End Sub

        Private Sub ItemButtonClick(sender As Object, e As System.EventArgs)
            Dim item As UltraExplorerBarItem = DirectCast(DirectCast(sender, Control).Tag, UltraExplorerBarItem)
            mSelectedGroup = item.Group
            ActiveItem = item
            RaiseEvent ItemClick(Me, New ItemEventArgs(item))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            MyBase.Dispose(disposing)
            If disposing Then
                mTips.Dispose()
                mBold.Dispose()
            End If
        End Sub

        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            mInitializing = True
        End Sub

        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            mInitializing = False
            Rebuild()
        End Sub

    End Class

    Public Class UltraExplorerBarGroupSettings

        Friend Sub New()
        End Sub

        ''' <summary>
        ''' Kept but ignored by Rebuild, which always makes text buttons, unlike the library, where
        ''' this chooses between large and small images with text.
        ''' </summary>
        Public Property Style As GroupStyle

    End Class

    ''' <summary>Every group of the bar, hidden ones too.</summary>
    Public Class UltraExplorerBarGroupsCollection
        Implements IEnumerable

        Private ReadOnly mBar As UltraExplorerBar
        Private ReadOnly mGroups As New List(Of UltraExplorerBarGroup)

        Friend Sub New(bar As UltraExplorerBar)
            mBar = bar
        End Sub

        Public Sub AddRange(groups As UltraExplorerBarGroup())
            For Each group As UltraExplorerBarGroup In groups
                group.Bar = mBar
                mGroups.Add(group)
            Next
            mBar.Rebuild()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mGroups.GetEnumerator()
        End Function

    End Class

    Public Class UltraExplorerBarGroup

        Private mText As String = ""
        Private mVisible As Boolean = True

        Public Sub New()
            Items = New UltraExplorerBarItemsCollection(Me)
        End Sub

        Public ReadOnly Property Items As UltraExplorerBarItemsCollection
        ''' <summary>
        ''' Kept only: neither collection here can look a group or item up by key, as the library's
        ''' collections can.
        ''' </summary>
        Public Property Key As String

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Changed()
            End Set
        End Property

        Friend Property Bar As UltraExplorerBar

        Friend Sub Changed()
            If Bar IsNot Nothing Then Bar.Rebuild()
        End Sub

    End Class

    ''' <summary>Every item of a group, hidden ones too.</summary>
    Public Class UltraExplorerBarItemsCollection
        Implements IEnumerable

        Private ReadOnly mGroup As UltraExplorerBarGroup
        Private ReadOnly mItems As New List(Of UltraExplorerBarItem)

        Friend Sub New(group As UltraExplorerBarGroup)
            mGroup = group
        End Sub

        Public Sub AddRange(items As UltraExplorerBarItem())
            For Each item As UltraExplorerBarItem In items
                item.Group = mGroup
                mItems.Add(item)
            Next
            mGroup.Changed()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mItems.GetEnumerator()
        End Function

    End Class

    Public Class UltraExplorerBarItem

        Private mText As String = ""
        Private mVisible As Boolean = True
        Private mToolTipText As String = ""

        Public Property Key As String
        Public ReadOnly Property Settings As UltraExplorerBarItemSettings = New UltraExplorerBarItemSettings()

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Changed()
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return mToolTipText
            End Get
            Set(value As String)
                mToolTipText = value
                Changed()
            End Set
        End Property

        Friend Property Group As UltraExplorerBarGroup

        Private Sub Changed()
            If Group IsNot Nothing Then Group.Changed()
        End Sub

    End Class

    Public Class UltraExplorerBarItemSettings

        Friend Sub New()
        End Sub

        ''' <summary>
        ''' Stored only: the buttons show text and a tool tip but no image or other appearance from
        ''' here, unlike the library's items.
        ''' </summary>
        Public ReadOnly Property AppearancesLarge As UltraExplorerBarAppearances = New UltraExplorerBarAppearances()

    End Class

    Public Class UltraExplorerBarAppearances

        Friend Sub New()
        End Sub

        Public Property Appearance As Appearance

    End Class

    Public Class ItemEventArgs
        Inherits System.EventArgs

        Friend Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As UltraExplorerBarItem

    End Class

End Namespace
