<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TelleVex
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TelleVex))
        Me.wb1 = New System.Windows.Forms.WebBrowser()
        Me.TT1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.aguarde = New System.Windows.Forms.Label()
        Me.zoom_out = New System.Windows.Forms.Button()
        Me.back = New System.Windows.Forms.Button()
        Me.forward = New System.Windows.Forms.Button()
        Me.home = New System.Windows.Forms.Button()
        Me.zoom_in = New System.Windows.Forms.Button()
        Me.about = New System.Windows.Forms.Button()
        Me.team_viewer = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'wb1
        '
        resources.ApplyResources(Me.wb1, "wb1")
        Me.wb1.CausesValidation = False
        Me.wb1.Name = "wb1"
        '
        'TT1
        '
        Me.TT1.ToolTipTitle = "Sobre"
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'aguarde
        '
        resources.ApplyResources(Me.aguarde, "aguarde")
        Me.aguarde.Name = "aguarde"
        '
        'zoom_out
        '
        Me.zoom_out.BackgroundImage = Global.TelleVex.My.Resources.Resources.zoom_out
        resources.ApplyResources(Me.zoom_out, "zoom_out")
        Me.zoom_out.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.zoom_out.FlatAppearance.BorderSize = 0
        Me.zoom_out.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.zoom_out.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.zoom_out.Name = "zoom_out"
        Me.zoom_out.UseVisualStyleBackColor = True
        '
        'back
        '
        Me.back.BackgroundImage = Global.TelleVex.My.Resources.Resources.arrow_left
        resources.ApplyResources(Me.back, "back")
        Me.back.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.back.FlatAppearance.BorderSize = 0
        Me.back.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.back.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.back.Name = "back"
        Me.back.UseVisualStyleBackColor = True
        '
        'forward
        '
        Me.forward.BackgroundImage = Global.TelleVex.My.Resources.Resources.arrow_right
        resources.ApplyResources(Me.forward, "forward")
        Me.forward.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.forward.FlatAppearance.BorderSize = 0
        Me.forward.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.forward.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.forward.Name = "forward"
        Me.forward.UseVisualStyleBackColor = True
        '
        'home
        '
        Me.home.BackgroundImage = Global.TelleVex.My.Resources.Resources.house
        resources.ApplyResources(Me.home, "home")
        Me.home.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.home.FlatAppearance.BorderSize = 0
        Me.home.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.home.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.home.Name = "home"
        Me.home.UseVisualStyleBackColor = True
        '
        'zoom_in
        '
        Me.zoom_in.BackgroundImage = Global.TelleVex.My.Resources.Resources.zoom_in
        resources.ApplyResources(Me.zoom_in, "zoom_in")
        Me.zoom_in.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.zoom_in.FlatAppearance.BorderSize = 0
        Me.zoom_in.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.zoom_in.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.zoom_in.Name = "zoom_in"
        Me.zoom_in.UseVisualStyleBackColor = True
        '
        'about
        '
        resources.ApplyResources(Me.about, "about")
        Me.about.BackgroundImage = Global.TelleVex.My.Resources.Resources.application_view_gallery
        Me.about.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.about.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.about.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.about.Name = "about"
        Me.about.UseVisualStyleBackColor = True
        '
        'team_viewer
        '
        Me.team_viewer.BackgroundImage = Global.TelleVex.My.Resources.Resources.teamviewer
        resources.ApplyResources(Me.team_viewer, "team_viewer")
        Me.team_viewer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.team_viewer.FlatAppearance.BorderSize = 0
        Me.team_viewer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.team_viewer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.team_viewer.Name = "team_viewer"
        Me.team_viewer.UseVisualStyleBackColor = True
        '
        'TelleVex
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.team_viewer)
        Me.Controls.Add(Me.aguarde)
        Me.Controls.Add(Me.zoom_out)
        Me.Controls.Add(Me.back)
        Me.Controls.Add(Me.forward)
        Me.Controls.Add(Me.home)
        Me.Controls.Add(Me.zoom_in)
        Me.Controls.Add(Me.about)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.wb1)
        Me.Name = "TelleVex"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents wb1 As System.Windows.Forms.WebBrowser
    Friend WithEvents TT1 As System.Windows.Forms.ToolTip
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents about As System.Windows.Forms.Button
    Friend WithEvents zoom_in As System.Windows.Forms.Button
    Friend WithEvents home As System.Windows.Forms.Button
    Friend WithEvents forward As System.Windows.Forms.Button
    Friend WithEvents back As System.Windows.Forms.Button
    Friend WithEvents zoom_out As System.Windows.Forms.Button
    Friend WithEvents aguarde As System.Windows.Forms.Label
    Friend WithEvents team_viewer As System.Windows.Forms.Button

End Class
