<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MANAGE_REPORT
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.BTN_EXPORT = New System.Windows.Forms.Button
        Me.BTN_IMPORT = New System.Windows.Forms.Button
        Me.BTN_COPY = New System.Windows.Forms.Button
        Me.BTN_PASTE = New System.Windows.Forms.Button
        Me.BTN_LOAD = New System.Windows.Forms.Button
        Me.BTN_DELETE = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(601, 45)
        Me.Panel2.TabIndex = 17
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(601, 46)
        Me.Panel1.TabIndex = 14
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_EXPORT, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_IMPORT, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_COPY, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_PASTE, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_LOAD, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_DELETE, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(152, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(449, 46)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BTN_EXPORT
        '
        Me.BTN_EXPORT.BackColor = System.Drawing.Color.SteelBlue
        Me.BTN_EXPORT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_EXPORT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_EXPORT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EXPORT.ForeColor = System.Drawing.Color.White
        Me.BTN_EXPORT.Location = New System.Drawing.Point(151, 3)
        Me.BTN_EXPORT.Name = "BTN_EXPORT"
        Me.BTN_EXPORT.Size = New System.Drawing.Size(68, 40)
        Me.BTN_EXPORT.TabIndex = 6
        Me.BTN_EXPORT.Text = "EXPORT"
        Me.BTN_EXPORT.UseVisualStyleBackColor = False
        '
        'BTN_IMPORT
        '
        Me.BTN_IMPORT.BackColor = System.Drawing.Color.SteelBlue
        Me.BTN_IMPORT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_IMPORT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_IMPORT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_IMPORT.ForeColor = System.Drawing.Color.White
        Me.BTN_IMPORT.Location = New System.Drawing.Point(225, 3)
        Me.BTN_IMPORT.Name = "BTN_IMPORT"
        Me.BTN_IMPORT.Size = New System.Drawing.Size(68, 40)
        Me.BTN_IMPORT.TabIndex = 5
        Me.BTN_IMPORT.Text = "IMPORT"
        Me.BTN_IMPORT.UseVisualStyleBackColor = False
        '
        'BTN_COPY
        '
        Me.BTN_COPY.BackColor = System.Drawing.Color.SteelBlue
        Me.BTN_COPY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_COPY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_COPY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_COPY.ForeColor = System.Drawing.Color.White
        Me.BTN_COPY.Location = New System.Drawing.Point(3, 3)
        Me.BTN_COPY.Name = "BTN_COPY"
        Me.BTN_COPY.Size = New System.Drawing.Size(68, 40)
        Me.BTN_COPY.TabIndex = 4
        Me.BTN_COPY.Text = "COPY"
        Me.BTN_COPY.UseVisualStyleBackColor = False
        '
        'BTN_PASTE
        '
        Me.BTN_PASTE.BackColor = System.Drawing.Color.SteelBlue
        Me.BTN_PASTE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_PASTE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PASTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PASTE.ForeColor = System.Drawing.Color.White
        Me.BTN_PASTE.Location = New System.Drawing.Point(77, 3)
        Me.BTN_PASTE.Name = "BTN_PASTE"
        Me.BTN_PASTE.Size = New System.Drawing.Size(68, 40)
        Me.BTN_PASTE.TabIndex = 2
        Me.BTN_PASTE.Text = "PASTE"
        Me.BTN_PASTE.UseVisualStyleBackColor = False
        '
        'BTN_LOAD
        '
        Me.BTN_LOAD.BackColor = System.Drawing.Color.SteelBlue
        Me.BTN_LOAD.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_LOAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_LOAD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_LOAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_LOAD.ForeColor = System.Drawing.Color.White
        Me.BTN_LOAD.Location = New System.Drawing.Point(373, 3)
        Me.BTN_LOAD.Name = "BTN_LOAD"
        Me.BTN_LOAD.Size = New System.Drawing.Size(73, 40)
        Me.BTN_LOAD.TabIndex = 1
        Me.BTN_LOAD.Text = "LOAD"
        Me.BTN_LOAD.UseVisualStyleBackColor = False
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.BackColor = System.Drawing.Color.SteelBlue
        Me.BTN_DELETE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_DELETE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DELETE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DELETE.ForeColor = System.Drawing.Color.White
        Me.BTN_DELETE.Location = New System.Drawing.Point(299, 3)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(68, 40)
        Me.BTN_DELETE.TabIndex = 3
        Me.BTN_DELETE.Text = "DELETE"
        Me.BTN_DELETE.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TreeView1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 45)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(601, 344)
        Me.Panel3.TabIndex = 18
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(601, 344)
        Me.TreeView1.TabIndex = 17
        '
        'MANAGE_REPORT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(601, 389)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MANAGE_REPORT"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "USER_RIGHTS"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BTN_COPY As System.Windows.Forms.Button
    Friend WithEvents BTN_PASTE As System.Windows.Forms.Button
    Friend WithEvents BTN_LOAD As System.Windows.Forms.Button
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents BTN_EXPORT As System.Windows.Forms.Button
    Friend WithEvents BTN_IMPORT As System.Windows.Forms.Button
End Class
