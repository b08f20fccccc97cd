Imports System.ComponentModel
Imports System.Drawing 
Imports VbPowerPack

Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'REMARQUE : la majeure partie du code qui suit est requise pour le concepteur Windows Form, ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents TaskFrame2 As VbPowerPack.TaskFrame
    Friend WithEvents Splitter2 As Windows.Forms.Splitter
    Friend WithEvents TaskPane1 As VbPowerPack.TaskPane
    Friend WithEvents BlendPanel2 As VbPowerPack.BlendPanel
    Friend WithEvents btnSalesRepresentative As Windows.Forms.Button
    Friend WithEvents Splitter1 As Windows.Forms.Splitter
    Friend WithEvents btnSalesManager As Windows.Forms.Button
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents TaskFrame1 As VbPowerPack.TaskFrame
    Friend WithEvents btnVicePresident As Windows.Forms.Button
    Friend WithEvents lblUtilisateur As Windows.Forms.Label

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMainMDI))
        Me.TaskFrame1 = New VbPowerPack.TaskFrame
        Me.btnSalesRepresentative = New System.Windows.Forms.Button
        Me.btnSalesManager = New System.Windows.Forms.Button
        Me.btnVicePresident = New System.Windows.Forms.Button
        Me.TaskPane1 = New VbPowerPack.TaskPane
        Me.TaskFrame2 = New VbPowerPack.TaskFrame
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.BlendPanel2 = New VbPowerPack.BlendPanel
        Me.lblUtilisateur = New System.Windows.Forms.Label
        Me.TaskFrame1.SuspendLayout()
        Me.TaskPane1.SuspendLayout()
        Me.BlendPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TaskFrame1
        '
        Me.TaskFrame1.AllowDrop = True
        Me.TaskFrame1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TaskFrame1.CaptionBlend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.None, System.Drawing.SystemColors.Window, System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.TaskFrame1.CaptionHighlightColor = System.Drawing.SystemColors.ActiveCaption
        Me.TaskFrame1.Controls.Add(Me.btnSalesRepresentative)
        Me.TaskFrame1.Controls.Add(Me.btnSalesManager)
        Me.TaskFrame1.Controls.Add(Me.btnVicePresident)
        Me.TaskFrame1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaskFrame1.Image = CType(resources.GetObject("TaskFrame1.Image"), System.Drawing.Image)
        Me.TaskFrame1.ImageTransparentColor = System.Drawing.Color.Teal
        Me.TaskFrame1.Location = New System.Drawing.Point(12, 44)
        Me.TaskFrame1.Name = "TaskFrame1"
        Me.TaskFrame1.Size = New System.Drawing.Size(208, 120)
        Me.TaskFrame1.TabIndex = 3
        Me.TaskFrame1.Text = "Catalogues Northwind"
        '
        'btnSalesRepresentative
        '
        Me.btnSalesRepresentative.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSalesRepresentative.Location = New System.Drawing.Point(12, 81)
        Me.btnSalesRepresentative.Name = "btnSalesRepresentative"
        Me.btnSalesRepresentative.Size = New System.Drawing.Size(184, 23)
        Me.btnSalesRepresentative.TabIndex = 8
        Me.btnSalesRepresentative.Text = "SalesRepresentative"
        '
        'btnSalesManager
        '
        Me.btnSalesManager.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSalesManager.Location = New System.Drawing.Point(12, 49)
        Me.btnSalesManager.Name = "btnSalesManager"
        Me.btnSalesManager.Size = New System.Drawing.Size(184, 23)
        Me.btnSalesManager.TabIndex = 7
        Me.btnSalesManager.Text = "SalesManager"
        '
        'btnVicePresident
        '
        Me.btnVicePresident.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVicePresident.Location = New System.Drawing.Point(12, 17)
        Me.btnVicePresident.Name = "btnVicePresident"
        Me.btnVicePresident.Size = New System.Drawing.Size(184, 23)
        Me.btnVicePresident.TabIndex = 6
        Me.btnVicePresident.Text = "VicePresident"
        '
        'TaskPane1
        '
        Me.TaskPane1.AutoScroll = True
        Me.TaskPane1.BackColor = System.Drawing.SystemColors.Desktop
        Me.TaskPane1.Controls.Add(Me.TaskFrame1)
        Me.TaskPane1.Controls.Add(Me.TaskFrame2)
        Me.TaskPane1.CornerStyle = VbPowerPack.TaskFrameCornerStyle.Sharp
        Me.TaskPane1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TaskPane1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaskPane1.Location = New System.Drawing.Point(0, 0)
        Me.TaskPane1.Name = "TaskPane1"
        Me.TaskPane1.Size = New System.Drawing.Size(232, 562)
        Me.TaskPane1.TabIndex = 1
        '
        'TaskFrame2
        '
        Me.TaskFrame2.AllowDrop = True
        Me.TaskFrame2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TaskFrame2.CaptionBlend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.None, System.Drawing.SystemColors.Window, System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.TaskFrame2.CaptionHighlightColor = System.Drawing.SystemColors.ActiveCaption
        Me.TaskFrame2.Image = CType(resources.GetObject("TaskFrame2.Image"), System.Drawing.Image)
        Me.TaskFrame2.IsExpanded = False
        Me.TaskFrame2.Location = New System.Drawing.Point(12, 208)
        Me.TaskFrame2.Name = "TaskFrame2"
        Me.TaskFrame2.Size = New System.Drawing.Size(208, 100)
        Me.TaskFrame2.TabIndex = 5
        Me.TaskFrame2.Text = "Voir aussi"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(232, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 562)
        Me.Splitter1.TabIndex = 11
        Me.Splitter1.TabStop = False
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.LinearUp, System.Drawing.SystemColors.Desktop, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.BlendPanel1.Location = New System.Drawing.Point(672, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(120, 562)
        Me.BlendPanel1.TabIndex = 12
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter2.Location = New System.Drawing.Point(669, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 562)
        Me.Splitter2.TabIndex = 13
        Me.Splitter2.TabStop = False
        '
        'BlendPanel2
        '
        Me.BlendPanel2.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.None, System.Drawing.SystemColors.Desktop, System.Drawing.SystemColors.Window)
        Me.BlendPanel2.Controls.Add(Me.lblUtilisateur)
        Me.BlendPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BlendPanel2.Location = New System.Drawing.Point(235, 530)
        Me.BlendPanel2.Name = "BlendPanel2"
        Me.BlendPanel2.Size = New System.Drawing.Size(434, 32)
        Me.BlendPanel2.TabIndex = 14
        '
        'lblUtilisateur
        '
        Me.lblUtilisateur.AutoSize = True
        Me.lblUtilisateur.BackColor = System.Drawing.Color.Transparent
        Me.lblUtilisateur.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblUtilisateur.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUtilisateur.Location = New System.Drawing.Point(8, 10)
        Me.lblUtilisateur.Name = "lblUtilisateur"
        Me.lblUtilisateur.Size = New System.Drawing.Size(166, 19)
        Me.lblUtilisateur.TabIndex = 0
        Me.lblUtilisateur.Text = "Utilisateur connecté :"
        '
        'frmMainMDI
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 16)
        Me.ClientSize = New System.Drawing.Size(792, 562)
        Me.Controls.Add(Me.BlendPanel2)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.TaskPane1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsMdiContainer = True
        Me.Name = "frmMainMDI"
        Me.Text = "VBTour : Base de données Northwind"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TaskFrame1.ResumeLayout(False)
        Me.TaskPane1.ResumeLayout(False)
        Me.BlendPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
