<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm03Protokoll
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm03Protokoll))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnAusschneiden = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnKopieren = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnEinfuegen = New System.Windows.Forms.ToolStripMenuItem
        Me.sst00 = New System.Windows.Forms.StatusStrip
        Me.sst00Meldung = New System.Windows.Forms.ToolStripStatusLabel
        Me.sst00Laenge = New System.Windows.Forms.ToolStripStatusLabel
        Me.sst00Zeichensatz = New System.Windows.Forms.ToolStripStatusLabel
        Me.ETB00 = New YARCGUI.nmsSteuerelemente.EnrichedTextBox
        Me.ContextMenuStrip1.SuspendLayout()
        Me.sst00.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnAusschneiden, Me.cmnKopieren, Me.cmnEinfuegen})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(121, 70)
        '
        'cmnAusschneiden
        '
        Me.cmnAusschneiden.Name = "cmnAusschneiden"
        Me.cmnAusschneiden.Size = New System.Drawing.Size(120, 22)
        '
        'cmnKopieren
        '
        Me.cmnKopieren.Image = My.Resources.Resources.Plus
        Me.cmnKopieren.Name = "cmnKopieren"
        Me.cmnKopieren.Size = New System.Drawing.Size(120, 22)
        Me.cmnKopieren.Text = "kopieren"
        Me.cmnKopieren.ToolTipText = "kopieren"
        '
        'cmnEinfuegen
        '
        Me.cmnEinfuegen.Name = "cmnEinfuegen"
        Me.cmnEinfuegen.Size = New System.Drawing.Size(120, 22)
        '
        'sst00
        '
        Me.sst00.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sst00Meldung, Me.sst00Laenge, Me.sst00Zeichensatz})
        Me.sst00.Location = New System.Drawing.Point(0, 242)
        Me.sst00.Name = "sst00"
        Me.sst00.Size = New System.Drawing.Size(457, 24)
        Me.sst00.TabIndex = 1
        Me.sst00.Text = "StatusStrip1"
        '
        'sst00Meldung
        '
        Me.sst00Meldung.Name = "sst00Meldung"
        Me.sst00Meldung.Size = New System.Drawing.Size(268, 19)
        Me.sst00Meldung.Spring = True
        Me.sst00Meldung.Text = "sst00Meldung"
        Me.sst00Meldung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sst00Laenge
        '
        Me.sst00Laenge.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.sst00Laenge.Name = "sst00Laenge"
        Me.sst00Laenge.Size = New System.Drawing.Size(75, 19)
        Me.sst00Laenge.Text = "sst00Laenge"
        '
        'sst00Zeichensatz
        '
        Me.sst00Zeichensatz.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.sst00Zeichensatz.Name = "sst00Zeichensatz"
        Me.sst00Zeichensatz.Size = New System.Drawing.Size(99, 19)
        Me.sst00Zeichensatz.Text = "sst00Zeichensatz"
        '
        'ETB00
        '
        Me.ETB00.BackColor = System.Drawing.SystemColors.Info
        Me.ETB00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ETB00.DetectUrls = False
        Me.ETB00.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ETB00.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ETB00.Location = New System.Drawing.Point(0, 0)
        Me.ETB00.Name = "ETB00"
        Me.ETB00.Size = New System.Drawing.Size(457, 242)
        Me.ETB00.TabIndex = 2
        Me.ETB00.Text = ""
        '
        'frm03Protokoll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 266)
        Me.Controls.Add(Me.ETB00)
        Me.Controls.Add(Me.sst00)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm03Protokoll"
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.sst00.ResumeLayout(False)
        Me.sst00.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnAusschneiden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnKopieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnEinfuegen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sst00 As System.Windows.Forms.StatusStrip
    Friend WithEvents ETB00 As nmsSteuerelemente.EnrichedTextBox
    Friend WithEvents sst00Meldung As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents sst00Laenge As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents sst00Zeichensatz As System.Windows.Forms.ToolStripStatusLabel
End Class
