<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm03Hilfe
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm03Hilfe))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.hlpBaum = New System.Windows.Forms.TreeView
        Me.hlpBrowser = New System.Windows.Forms.WebBrowser
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tooBtnOK = New System.Windows.Forms.ToolStripButton
        Me.tooBtnSplit = New System.Windows.Forms.ToolStripButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(784, 458)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.hlpBaum)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.hlpBrowser)
        Me.SplitContainer1.Size = New System.Drawing.Size(778, 427)
        Me.SplitContainer1.SplitterDistance = 140
        Me.SplitContainer1.TabIndex = 1
        '
        'hlpBaum
        '
        Me.hlpBaum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.hlpBaum.Location = New System.Drawing.Point(0, 0)
        Me.hlpBaum.Name = "hlpBaum"
        Me.hlpBaum.Size = New System.Drawing.Size(140, 427)
        Me.hlpBaum.TabIndex = 0
        '
        'hlpBrowser
        '
        Me.hlpBrowser.AllowWebBrowserDrop = False
        Me.hlpBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.hlpBrowser.Location = New System.Drawing.Point(0, 0)
        Me.hlpBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.hlpBrowser.Name = "hlpBrowser"
        Me.hlpBrowser.Size = New System.Drawing.Size(634, 427)
        Me.hlpBrowser.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tooBtnOK, Me.tooBtnSplit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 433)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(784, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "too1"
        '
        'tooBtnOK
        '
        Me.tooBtnOK.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tooBtnOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tooBtnOK.Image = My.Resources.Resources.accept
        Me.tooBtnOK.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tooBtnOK.Name = "tooBtnOK"
        Me.tooBtnOK.Size = New System.Drawing.Size(23, 22)
        Me.tooBtnOK.Text = "OK"
        Me.tooBtnOK.ToolTipText = "Hilfe schließen"
        '
        'tooBtnSplit
        '
        Me.tooBtnSplit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tooBtnSplit.Image = My.Resources.Resources.ListeEinklappen16
        Me.tooBtnSplit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tooBtnSplit.Name = "tooBtnSplit"
        Me.tooBtnSplit.Size = New System.Drawing.Size(23, 22)
        Me.tooBtnSplit.Text = "ToolStripButton1"
        Me.tooBtnSplit.ToolTipText = "Inhaltsverzeichnis ausblenden"
        '
        'frmHilfe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 458)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHilfe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmHilfe"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents hlpBaum As System.Windows.Forms.TreeView
    Private WithEvents hlpBrowser As System.Windows.Forms.WebBrowser
    Private WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Private WithEvents tooBtnOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents tooBtnSplit As System.Windows.Forms.ToolStripButton
End Class
