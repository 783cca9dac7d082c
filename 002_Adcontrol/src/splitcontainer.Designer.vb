<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class splitcontainer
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
        Me.components = New System.ComponentModel.Container()
        Me.btnHideShow = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.btnStud = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.RnoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StudNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CourseIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CountryIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StateIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StudBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudentDBDataSet = New Adcontrol.studentDBDataSet()
        Me.StudTableAdapter = New Adcontrol.studentDBDataSetTableAdapters.studTableAdapter()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudentDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnHideShow
        '
        Me.btnHideShow.Location = New System.Drawing.Point(134, 12)
        Me.btnHideShow.Name = "btnHideShow"
        Me.btnHideShow.Size = New System.Drawing.Size(75, 23)
        Me.btnHideShow.TabIndex = 0
        Me.btnHideShow.Text = "Hide/Show"
        Me.btnHideShow.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 60)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnStud)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Size = New System.Drawing.Size(431, 306)
        Me.SplitContainer1.SplitterDistance = 143
        Me.SplitContainer1.TabIndex = 1
        '
        'btnStud
        '
        Me.btnStud.Location = New System.Drawing.Point(16, 18)
        Me.btnStud.Name = "btnStud"
        Me.btnStud.Size = New System.Drawing.Size(75, 23)
        Me.btnStud.TabIndex = 0
        Me.btnStud.Text = "Student"
        Me.btnStud.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RnoDataGridViewTextBoxColumn, Me.StudNameDataGridViewTextBoxColumn, Me.CourseIDDataGridViewTextBoxColumn, Me.CountryIDDataGridViewTextBoxColumn, Me.StateIDDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.StudBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(16, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(240, 150)
        Me.DataGridView1.TabIndex = 2
        '
        'RnoDataGridViewTextBoxColumn
        '
        Me.RnoDataGridViewTextBoxColumn.DataPropertyName = "rno"
        Me.RnoDataGridViewTextBoxColumn.HeaderText = "rno"
        Me.RnoDataGridViewTextBoxColumn.Name = "RnoDataGridViewTextBoxColumn"
        '
        'StudNameDataGridViewTextBoxColumn
        '
        Me.StudNameDataGridViewTextBoxColumn.DataPropertyName = "studName"
        Me.StudNameDataGridViewTextBoxColumn.HeaderText = "studName"
        Me.StudNameDataGridViewTextBoxColumn.Name = "StudNameDataGridViewTextBoxColumn"
        '
        'CourseIDDataGridViewTextBoxColumn
        '
        Me.CourseIDDataGridViewTextBoxColumn.DataPropertyName = "courseID"
        Me.CourseIDDataGridViewTextBoxColumn.HeaderText = "courseID"
        Me.CourseIDDataGridViewTextBoxColumn.Name = "CourseIDDataGridViewTextBoxColumn"
        '
        'CountryIDDataGridViewTextBoxColumn
        '
        Me.CountryIDDataGridViewTextBoxColumn.DataPropertyName = "countryID"
        Me.CountryIDDataGridViewTextBoxColumn.HeaderText = "countryID"
        Me.CountryIDDataGridViewTextBoxColumn.Name = "CountryIDDataGridViewTextBoxColumn"
        '
        'StateIDDataGridViewTextBoxColumn
        '
        Me.StateIDDataGridViewTextBoxColumn.DataPropertyName = "stateID"
        Me.StateIDDataGridViewTextBoxColumn.HeaderText = "stateID"
        Me.StateIDDataGridViewTextBoxColumn.Name = "StateIDDataGridViewTextBoxColumn"
        '
        'StudBindingSource
        '
        Me.StudBindingSource.DataMember = "stud"
        Me.StudBindingSource.DataSource = Me.StudentDBDataSet
        '
        'StudentDBDataSet
        '
        Me.StudentDBDataSet.DataSetName = "studentDBDataSet"
        Me.StudentDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StudTableAdapter
        '
        Me.StudTableAdapter.ClearBeforeFill = True
        '
        'splitcontainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 378)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.btnHideShow)
        Me.Name = "splitcontainer"
        Me.Text = "splitcontainer"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudentDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnHideShow As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnStud As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents StudentDBDataSet As Adcontrol.studentDBDataSet
    Friend WithEvents StudBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudTableAdapter As Adcontrol.studentDBDataSetTableAdapters.studTableAdapter
    Friend WithEvents RnoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StudNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CourseIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CountryIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StateIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
