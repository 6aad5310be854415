' Builds an options screen: a tree lists eight setting categories, and selecting one shows the
' matching pane in a single panel. Each pane is created lazily by its property, docked to fill,
' and kept for the form's life, so its state survives switching categories. Load fills the tree,
' the tree's AfterSelect passes the chosen node to LoadOption, and LoadOption maps the node's Tag
' string to a pane. Panes are added to the panel once and then only reordered, so the one brought
' to the front covers the rest.
Imports Clinic.BLL

Public Class FrmSelectOptions
    ''' <summary>
    ''' Scratch references reused while building the tree; despite the names, every node in
    ''' InitTreeOption is added at root level.
    ''' </summary>
    Private m_pParentNode As TreeNode
    Private m_pChildNode As TreeNode
    Private m_pUser As UserPane
    ''' <summary>
    ''' Created on first read and cached, so later reads return the same pane; the other pane
    ''' properties below follow the same pattern.
    ''' </summary>
    Public ReadOnly Property User() As UserPane
        Get
            If IsNothing(m_pUser) Then
                m_pUser = New UserPane
                m_pUser.Dock = DockStyle.Fill
            End If
            Return m_pUser
        End Get
    End Property
    Private m_pPrinter As PrinterPane
    Private ReadOnly Property Printer() As PrinterPane
        Get
            If IsNothing(m_pPrinter) Then
                m_pPrinter = New PrinterPane
                m_pPrinter.Dock = DockStyle.Fill
            End If
            Return m_pPrinter
        End Get
    End Property
    Private m_pTitle As PrefixPane
    Private ReadOnly Property Title() As PrefixPane
        Get
            If IsNothing(m_pTitle) Then
                m_pTitle = New PrefixPane
                m_pTitle.Dock = DockStyle.Fill
            End If
            Return m_pTitle
        End Get
    End Property
    Private m_pUserType As UserTypePane
    Private ReadOnly Property UserType() As UserTypePane
        Get
            If IsNothing(m_pUserType) Then
                m_pUserType = New UserTypePane
                m_pUserType.Dock = DockStyle.Fill
            End If
            Return m_pUserType
        End Get
    End Property
    Private m_pBlue As BluePane
    Private ReadOnly Property Blue() As BluePane
        Get
            If IsNothing(m_pBlue) Then
                m_pBlue = New BluePane
                m_pBlue.Dock = DockStyle.Fill
            End If
            Return m_pBlue
        End Get
    End Property
    Private m_pOrange As OrangePane
    Private ReadOnly Property Orange() As OrangePane
        Get
            If IsNothing(m_pOrange) Then
                m_pOrange = New OrangePane
                m_pOrange.Dock = DockStyle.Fill
            End If
            Return m_pOrange
        End Get
    End Property

    Private m_pGreen As GreenPane
    Private ReadOnly Property Green() As GreenPane
        Get
            If IsNothing(m_pGreen) Then
                m_pGreen = New GreenPane
                m_pGreen.Dock = DockStyle.Fill
            End If
            Return m_pGreen
        End Get
    End Property
    Private m_pPink As PinkPane
    Private ReadOnly Property Pink() As PinkPane
        Get
            If IsNothing(m_pPink) Then
                m_pPink = New PinkPane
                m_pPink.Dock = DockStyle.Fill
            End If
            Return m_pPink
        End Get
    End Property
    ''' <summary>
    ''' Maximizes first, then builds the tree; selection handling works only after InitTreeOption
    ''' has added nodes.
    ''' </summary>
    Private Sub FrmSelectOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        InitTreeOption()
    End Sub
    ''' <summary>
    ''' Each node's Tag must equal a Case label in LoadOption exactly; a tag with no match falls to
    ''' Case Else and clears the panel.
    ''' </summary>
    Private Sub InitTreeOption()
        m_pChildNode = New TreeNode("คำนำหน้าชื่อ")
        m_pChildNode.Tag = "Title"
        tvwOption.Nodes.Add(m_pChildNode)
        m_pChildNode = New TreeNode("ประเภทผู้ใช้ระบบ")
        m_pChildNode.Tag = "UserType"
        tvwOption.Nodes.Add(m_pChildNode)
        m_pParentNode = New TreeNode("ข้อมูลผู้ใช้ระบบ")
        m_pParentNode.Tag = "User"
        tvwOption.Nodes.Add(m_pParentNode)
        m_pParentNode = New TreeNode("ตั้งค่าเครื่องพิมพ์")
        m_pParentNode.Tag = "Printer"
        tvwOption.Nodes.Add(m_pParentNode)
        m_pParentNode = New TreeNode("BIONCHEMICAL (สีฟ้า)")
        m_pParentNode.Tag = "Blue"
        tvwOption.Nodes.Add(m_pParentNode)
        m_pParentNode = New TreeNode("IMMUNOLOGY (สีเขียว)")
        m_pParentNode.Tag = "Green"
        tvwOption.Nodes.Add(m_pParentNode)

        m_pParentNode = New TreeNode("URINE ANALYSIS (สีส้ม)")
        m_pParentNode.Tag = "Orange"
        tvwOption.Nodes.Add(m_pParentNode)
        m_pParentNode = New TreeNode("HEMATOLOGY (สีชมพู)")
        m_pParentNode.Tag = "Pink"
        tvwOption.Nodes.Add(m_pParentNode)
    End Sub
    Private Sub LoadOption(ByVal m_pNode As TreeNode)
        ' A missing or non-string Tag becomes the "" default, which the length check below
        ' ignores, leaving the panel unchanged.
        Dim strCase As String = DataManager.ConvertToString(m_pNode.Tag, "")
        If strCase.Length > 0 Then
            pnlOption.Text = m_pNode.Text
            Select Case strCase
                Case "User"
                    ' Because every pane docks to Fill, they overlap; for example, selecting Title
                    ' then User leaves both in the panel, and returning to Title skips the Add and
                    ' just raises it above User.
                    If Not pnlOption.Controls.Contains(User) Then pnlOption.Controls.Add(User)
                    User.BringToFront()
                Case "Printer"
                    If Not pnlOption.Controls.Contains(Printer) Then pnlOption.Controls.Add(Printer)
                    Printer.BringToFront()
                Case "Title"
                    If Not pnlOption.Controls.Contains(Title) Then pnlOption.Controls.Add(Title)
                    Title.BringToFront()
                Case "UserType"
                    If Not pnlOption.Controls.Contains(UserType) Then pnlOption.Controls.Add(UserType)
                    UserType.BringToFront()
                Case "Blue"
                    If Not pnlOption.Controls.Contains(Blue) Then pnlOption.Controls.Add(Blue)
                    Blue.BringToFront()
                Case "Green"
                    If Not pnlOption.Controls.Contains(Green) Then pnlOption.Controls.Add(Green)
                    Green.BringToFront()
                Case "Orange"
                    If Not pnlOption.Controls.Contains(Orange) Then pnlOption.Controls.Add(Orange)
                    Orange.BringToFront()
                Case "Pink"
                    If Not pnlOption.Controls.Contains(Pink) Then pnlOption.Controls.Add(Pink)
                    Pink.BringToFront()
                Case Else
                    ' Removes every pane from the panel, but the cached fields still hold them, so
                    ' a later selection re-adds the same instances.
                    pnlOption.Controls.Clear()
            End Select
        End If
    End Sub
    Private Sub tvwOption_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwOption.AfterSelect
        ' Guards against a cleared selection, since LoadOption reads the node's Tag without a null
        ' check.
        If IsNothing(tvwOption.SelectedNode) = False Then
            LoadOption(tvwOption.SelectedNode)
        End If
    End Sub
End Class
