''' <summary>
''' Shows one page of the form, chosen by the number passed to the constructor. The constructor
''' builds the designer controls and then calls ShowPanel, which makes the matching page visible and
''' sizes it to fill the window. Numbers outside 1 to 6 make no page visible.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' InitializeComponent must run before ShowPanel, because ShowPanel reads P1 to P6 and
    ''' ClientSize, which exist only after it.
    ''' </summary>
    Public Sub New(ByVal PanelN As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ShowPanel(PanelN)
    End Sub

    ''' <summary>
    ''' Only the chosen page is made visible; the other pages are not hidden here, so they keep
    ''' whatever visibility they already have.
    ''' </summary>
    Private Sub ShowPanel(ByVal P As Integer)

        Select Case P

            Case 1

                ' The page is placed and sized to the client area before its anchor is set, so the
                ' anchor keeps these full-size margins and the page stretches with the window.
                P1.Visible = True
                P1.Left = 0
                P1.Top = 0
                P1.Width = Me.ClientSize.Width
                P1.Height = Me.ClientSize.Height
                P1.Anchor = AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom Or AnchorStyles.Left

            ' Cases 2 to 6 repeat the steps of case 1 for their own page. For example, a 400 by
            ' 300 client area gives the page Left 0, Top 0, Width 400 and Height 300.
            Case 2
                P2.Visible = True
                P2.Left = 0
                P2.Top = 0
                P2.Width = Me.ClientSize.Width
                P2.Height = Me.ClientSize.Height
                P2.Anchor = AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom Or AnchorStyles.Left

            Case 3
                P3.Visible = True
                P3.Left = 0
                P3.Top = 0
                P3.Width = Me.ClientSize.Width
                P3.Height = Me.ClientSize.Height
                P3.Anchor = AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom Or AnchorStyles.Left

            Case 4
                P4.Visible = True
                P4.Left = 0
                P4.Top = 0
                P4.Width = Me.ClientSize.Width
                P4.Height = Me.ClientSize.Height
                P4.Anchor = AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom Or AnchorStyles.Left

            Case 5
                P5.Visible = True
                P5.Left = 0
                P5.Top = 0
                P5.Width = Me.ClientSize.Width
                P5.Height = Me.ClientSize.Height
                P5.Anchor = AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom Or AnchorStyles.Left

            Case 6
                P6.Visible = True
                P6.Left = 0
                P6.Top = 0
                P6.Width = Me.ClientSize.Width
                P6.Height = Me.ClientSize.Height
                P6.Anchor = AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Bottom Or AnchorStyles.Left

        End Select
    End Sub

    ''' <summary>
    ''' Empty, because all page setup is done in the constructor before Load is raised.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
