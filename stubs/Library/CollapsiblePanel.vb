' Stand-in for the third-party StaffDotNet.CollapsiblePanel control library, which no registry serves.
' Only the members that the program uses: a panel with a title bar showing PanelTitle, whose click
' collapses the panel to its title or expands it back by ExpandedHeight below the title; the panel
' chained after it through NextPanel follows its bottom edge.
Namespace StaffDotNet.CollapsiblePanel

    Public Enum PanelStateOptions
        Expanded
        Collapsed
        Closed
    End Enum

    Public Class CollapsiblePanel
        Inherits Panel

        ''' <summary>Height of the title bar; the content starts below it.</summary>
        Private Const TitleHeight As Integer = 25
        Private _panelState As PanelStateOptions = PanelStateOptions.Expanded
        Private _nextPanel As CollapsiblePanel
        Private _panelTitle As String = ""

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        ''' <summary>Expanded shows the title and ExpandedHeight below it, Collapsed only the title, and
        ''' Closed nothing.</summary>
        Public Property PanelState As PanelStateOptions
            Get
                Return _panelState
            End Get
            Set(ByVal value As PanelStateOptions)
                _panelState = value
                Select Case value
                    Case PanelStateOptions.Expanded
                        Height = TitleHeight + ExpandedHeight
                    Case PanelStateOptions.Collapsed
                        Height = TitleHeight
                    Case Else
                        Height = 0
                End Select
                Invalidate()
            End Set
        End Property

        ''' <summary>Height of the content below the title, taken when the panel is next expanded.</summary>
        Public Property ExpandedHeight As Integer

        Public Property NextPanel As CollapsiblePanel
            Get
                Return _nextPanel
            End Get
            Set(ByVal value As CollapsiblePanel)
                _nextPanel = value
                MoveNextPanel()
            End Set
        End Property

        Public Property PanelTitle As String
            Get
                Return _panelTitle
            End Get
            Set(ByVal value As String)
                _panelTitle = value
                Invalidate()
            End Set
        End Property

        Private Sub MoveNextPanel()
            If _nextPanel IsNot Nothing Then _nextPanel.Top = Bottom
        End Sub

        Protected Overrides Sub OnLocationChanged(ByVal e As EventArgs)
            MyBase.OnLocationChanged(e)
            MoveNextPanel()
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            MoveNextPanel()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim bar As New Rectangle(0, 0, Width, TitleHeight)
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, bar)
            TextRenderer.DrawText(e.Graphics, If(_panelState = PanelStateOptions.Expanded, "-", "+") & "  " & _panelTitle, Font,
                                  New Rectangle(6, 0, Width - 6, TitleHeight), SystemColors.ActiveCaptionText,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
        End Sub

        ''' <summary>A click on the title bar collapses or expands the panel; any click raises Click.</summary>
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            If e.Y < TitleHeight Then
                PanelState = If(_panelState = PanelStateOptions.Expanded, PanelStateOptions.Collapsed, PanelStateOptions.Expanded)
            End If
            MyBase.OnMouseClick(e)
        End Sub

    End Class

End Namespace
