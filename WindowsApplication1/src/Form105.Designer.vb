<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form105
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form105))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGray
        Me.Button1.Location = New System.Drawing.Point(464, 152)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 32)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "ＯＫ"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.Location = New System.Drawing.Point(568, 152)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 32)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "キャンセル"
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(32, 56)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(80, 24)
        Me.Label75.TabIndex = 81
        Me.Label75.Text = "グループ名："
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(32, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(88, 24)
        Me.Label24.TabIndex = 82
        Me.Label24.Text = "グループ番号："
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(32, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 24)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "グループ名："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Snow
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox1.Location = New System.Drawing.Point(120, 56)
        Me.TextBox1.MaxLength = 18
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(32, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 24)
        Me.Label4.TabIndex = 87
        Me.Label4.Text = "グループ番号："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label75)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(24, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 104)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "転送元グループ"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(120, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 24)
        Me.Label1.TabIndex = 83
        Me.Label1.Text = "1000"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(120, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 24)
        Me.Label5.TabIndex = 84
        Me.Label5.Text = "123456789012345678"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.UseMnemonic = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(352, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 104)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "転送先グループ"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.Items.AddRange(New Object() {
            " 　　　１", " 　　　２", " 　　　３", " 　　　４", "　　 　５", "　　 　６", "　　 　７", "　　 　８", "　　 　９", "　　 １０",
            "　　 １１", " 　　１２", " 　　１３", " 　　１４", " 　　１５", " 　　１６", " 　　１７", " 　　１８", " 　　１９", " 　　２０",
            " 　　２１", " 　　２２", " 　　２３", " 　　２４", " 　　２５", " 　　２６", " 　　２７", " 　　２８", " 　　２９", " 　　３０",
            " 　　３１", " 　　３２", " 　　３３", " 　　３４", " 　　３５", " 　　３６", " 　　３７", " 　　３８", " 　　３９", " 　　４０",
            " 　　４１", " 　　４２", " 　　４３", " 　　４４", " 　　４５", " 　　４６", " 　　４７", " 　　４８", " 　　４９", " 　　５０",
            " 　　５１", " 　　５２", " 　　５３", " 　　５４", " 　　５５", " 　　５６", " 　　５７", " 　　５８", " 　　５９", " 　　６０",
            " 　　６１", " 　　６２", " 　　６３", " 　　６４", " 　　６５", " 　　６６", " 　　６７", " 　　６８", " 　　６９", " 　　７０",
            " 　　７１", " 　　７２", " 　　７３", " 　　７４", " 　　７５", " 　　７６", " 　　７７", " 　　７８", " 　　７９", " 　　８０",
            " 　　８１", " 　　８２", " 　　８３", " 　　８４", " 　　８５", " 　　８６", " 　　８７", " 　　８８", " 　　８９", " 　　９０",
            " 　　９１", " 　　９２", " 　　９３", " 　　９４", " 　　９５", " 　　９６", " 　　９７", " 　　９８", " 　　９９", " 　１００",
            " 　１０１", " 　１０２", " 　１０３", " 　１０４", " 　１０５", " 　１０６", " 　１０７", " 　１０８", " 　１０９", " 　１１０",
            " 　１１１", " 　１１２", " 　１１３", " 　１１４", " 　１１５", " 　１１６", " 　１１７", " 　１１８", " 　１１９", " 　１２０",
            " 　１２１", " 　１２２", " 　１２３", " 　１２４", " 　１２５", " 　１２６", " 　１２７", " 　１２８", " 　１２９", " 　１３０",
            " 　１３１", " 　１３２", " 　１３３", " 　１３４", " 　１３５", " 　１３６", " 　１３７", " 　１３８", " 　１３９", " 　１４０",
            " 　１４１", " 　１４２", " 　１４３", " 　１４４", " 　１４５", " 　１４６", " 　１４７", " 　１４８", " 　１４９", " 　１５０",
            " 　１５１", " 　１５２", " 　１５３", " 　１５４", " 　１５５", " 　１５６", " 　１５７", " 　１５８", " 　１５９", " 　１６０",
            " 　１６１", " 　１６２", " 　１６３", " 　１６４", " 　１６５", " 　１６６", " 　１６７", " 　１６８", " 　１６９", " 　１７０",
            " 　１７１", " 　１７２", " 　１７３", " 　１７４", " 　１７５", " 　１７６", " 　１７７", " 　１７８", " 　１７９", " 　１８０",
            " 　１８１", " 　１８２", " 　１８３", " 　１８４", " 　１８５", " 　１８６", " 　１８７", " 　１８８", " 　１８９", " 　１９０",
            " 　１９１", " 　１９２", " 　１９３", " 　１９４", " 　１９５", " 　１９６", " 　１９７", " 　１９８", " 　１９９", " 　２００",
            " 　２０１", " 　２０２", " 　２０３", " 　２０４", " 　２０５", " 　２０６", " 　２０７", " 　２０８", " 　２０９", " 　２１０",
            " 　２１１", " 　２１２", " 　２１３", " 　２１４", " 　２１５", " 　２１６", " 　２１７", " 　２１８", " 　２１９", " 　２２０",
            " 　２２１", " 　２２２", " 　２２３", " 　２２４", " 　２２５", " 　２２６", " 　２２７", " 　２２８", " 　２２９", " 　２３０",
            " 　２３１", " 　２３２", " 　２３３", " 　２３４", " 　２３５", " 　２３６", " 　２３７", " 　２３８", " 　２３９", " 　２４０",
            " 　２４１", " 　２４２", " 　２４３", " 　２４４", " 　２４５", " 　２４６", " 　２４７", " 　２４８", " 　２４９", " 　２５０",
            " 　２５１", " 　２５２", " 　２５３", " 　２５４", " 　２５５", " 　２５６", " 　２５７", " 　２５８", " 　２５９", " 　２６０",
            " 　２６１", " 　２６２", " 　２６３", " 　２６４", " 　２６５", " 　２６６", " 　２６７", " 　２６８", " 　２６９", " 　２７０",
            " 　２７１", " 　２７２", " 　２７３", " 　２７４", " 　２７５", " 　２７６", " 　２７７", " 　２７８", " 　２７９", " 　２８０",
            " 　２８１", " 　２８２", " 　２８３", " 　２８４", " 　２８５", " 　２８６", " 　２８７", " 　２８８", " 　２８９", " 　２９０",
            " 　２９１", " 　２９２", " 　２９３", " 　２９４", " 　２９５", " 　２９６", " 　２９７", " 　２９８", " 　２９９", " 　３００",
            " 　３０１", " 　３０２", " 　３０３", " 　３０４", " 　３０５", " 　３０６", " 　３０７", " 　３０８", " 　３０９", " 　３１０",
            " 　３１１", " 　３１２", " 　３１３", " 　３１４", " 　３１５", " 　３１６", " 　３１７", " 　３１８", " 　３１９", " 　３２０",
            " 　３２１", " 　３２２", " 　３２３", " 　３２４", " 　３２５", " 　３２６", " 　３２７", " 　３２８", " 　３２９", " 　３３０",
            " 　３３１", " 　３３２", " 　３３３", " 　３３４", " 　３３５", " 　３３６", " 　３３７", " 　３３８", " 　３３９", " 　３４０",
            " 　３４１", " 　３４２", " 　３４３", " 　３４４", " 　３４５", " 　３４６", " 　３４７", " 　３４８", " 　３４９", " 　３５０",
            " 　３５１", " 　３５２", " 　３５３", " 　３５４", " 　３５５", " 　３５６", " 　３５７", " 　３５８", " 　３５９", " 　３６０",
            " 　３６１", " 　３６２", " 　３６３", " 　３６４", " 　３６５", " 　３６６", " 　３６７", " 　３６８", " 　３６９", " 　３７０",
            " 　３７１", " 　３７２", " 　３７３", " 　３７４", " 　３７５", " 　３７６", " 　３７７", " 　３７８", " 　３７９", " 　３８０",
            " 　３８１", " 　３８２", " 　３８３", " 　３８４", " 　３８５", " 　３８６", " 　３８７", " 　３８８", " 　３８９", " 　３９０",
            " 　３９１", " 　３９２", " 　３９３", " 　３９４", " 　３９５", " 　３９６", " 　３９７", " 　３９８", " 　３９９", " 　４００",
            " 　４０１", " 　４０２", " 　４０３", " 　４０４", " 　４０５", " 　４０６", " 　４０７", " 　４０８", " 　４０９", " 　４１０",
            " 　４１１", " 　４１２", " 　４１３", " 　４１４", " 　４１５", " 　４１６", " 　４１７", " 　４１８", " 　４１９", " 　４２０",
            " 　４２１", " 　４２２", " 　４２３", " 　４２４", " 　４２５", " 　４２６", " 　４２７", " 　４２８", " 　４２９", " 　４３０",
            " 　４３１", " 　４３２", " 　４３３", " 　４３４", " 　４３５", " 　４３６", " 　４３７", " 　４３８", " 　４３９", " 　４４０",
            " 　４４１", " 　４４２", " 　４４３", " 　４４４", " 　４４５", " 　４４６", " 　４４７", " 　４４８", " 　４４９", " 　４５０",
            " 　４５１", " 　４５２", " 　４５３", " 　４５４", " 　４５５", " 　４５６", " 　４５７", " 　４５８", " 　４５９", " 　４６０",
            " 　４６１", " 　４６２", " 　４６３", " 　４６４", " 　４６５", " 　４６６", " 　４６７", " 　４６８", " 　４６９", " 　４７０",
            " 　４７１", " 　４７２", " 　４７３", " 　４７４", " 　４７５", " 　４７６", " 　４７７", " 　４７８", " 　４７９", " 　４８０",
            " 　４８１", " 　４８２", " 　４８３", " 　４８４", " 　４８５", " 　４８６", " 　４８７", " 　４８８", " 　４８９", " 　４９０",
            " 　４９１", " 　４９２", " 　４９３", " 　４９４", " 　４９５", " 　４９６", " 　４９７", " 　４９８", " 　４９９", " 　５００",
            " 　５０１", " 　５０２", " 　５０３", " 　５０４", " 　５０５", " 　５０６", " 　５０７", " 　５０８", " 　５０９", " 　５１０",
            " 　５１１", " 　５１２", " 　５１３", " 　５１４", " 　５１５", " 　５１６", " 　５１７", " 　５１８", " 　５１９", " 　５２０",
            " 　５２１", " 　５２２", " 　５２３", " 　５２４", " 　５２５", " 　５２６", " 　５２７", " 　５２８", " 　５２９", " 　５３０",
            " 　５３１", " 　５３２", " 　５３３", " 　５３４", " 　５３５", " 　５３６", " 　５３７", " 　５３８", " 　５３９", " 　５４０",
            " 　５４１", " 　５４２", " 　５４３", " 　５４４", " 　５４５", " 　５４６", " 　５４７", " 　５４８", " 　５４９", " 　５５０",
            " 　５５１", " 　５５２", " 　５５３", " 　５５４", " 　５５５", " 　５５６", " 　５５７", " 　５５８", " 　５５９", " 　５６０",
            " 　５６１", " 　５６２", " 　５６３", " 　５６４", " 　５６５", " 　５６６", " 　５６７", " 　５６８", " 　５６９", " 　５７０",
            " 　５７１", " 　５７２", " 　５７３", " 　５７４", " 　５７５", " 　５７６", " 　５７７", " 　５７８", " 　５７９", " 　５８０",
            " 　５８１", " 　５８２", " 　５８３", " 　５８４", " 　５８５", " 　５８６", " 　５８７", " 　５８８", " 　５８９", " 　５９０",
            " 　５９１", " 　５９２", " 　５９３", " 　５９４", " 　５９５", " 　５９６", " 　５９７", " 　５９８", " 　５９９", " 　６００",
            " 　６０１", " 　６０２", " 　６０３", " 　６０４", " 　６０５", " 　６０６", " 　６０７", " 　６０８", " 　６０９", " 　６１０",
            " 　６１１", " 　６１２", " 　６１３", " 　６１４", " 　６１５", " 　６１６", " 　６１７", " 　６１８", " 　６１９", " 　６２０",
            " 　６２１", " 　６２２", " 　６２３", " 　６２４", " 　６２５", " 　６２６", " 　６２７", " 　６２８", " 　６２９", " 　６３０",
            " 　６３１", " 　６３２", " 　６３３", " 　６３４", " 　６３５", " 　６３６", " 　６３７", " 　６３８", " 　６３９", " 　６４０",
            " 　６４１", " 　６４２", " 　６４３", " 　６４４", " 　６４５", " 　６４６", " 　６４７", " 　６４８", " 　６４９", " 　６５０",
            " 　６５１", " 　６５２", " 　６５３", " 　６５４", " 　６５５", " 　６５６", " 　６５７", " 　６５８", " 　６５９", " 　６６０",
            " 　６６１", " 　６６２", " 　６６３", " 　６６４", " 　６６５", " 　６６６", " 　６６７", " 　６６８", " 　６６９", " 　６７０",
            " 　６７１", " 　６７２", " 　６７３", " 　６７４", " 　６７５", " 　６７６", " 　６７７", " 　６７８", " 　６７９", " 　６８０",
            " 　６８１", " 　６８２", " 　６８３", " 　６８４", " 　６８５", " 　６８６", " 　６８７", " 　６８８", " 　６８９", " 　６９０",
            " 　６９１", " 　６９２", " 　６９３", " 　６９４", " 　６９５", " 　６９６", " 　６９７", " 　６９８", " 　６９９", " 　７００",
            " 　７０１", " 　７０２", " 　７０３", " 　７０４", " 　７０５", " 　７０６", " 　７０７", " 　７０８", " 　７０９", " 　７１０",
            " 　７１１", " 　７１２", " 　７１３", " 　７１４", " 　７１５", " 　７１６", " 　７１７", " 　７１８", " 　７１９", " 　７２０",
            " 　７２１", " 　７２２", " 　７２３", " 　７２４", " 　７２５", " 　７２６", " 　７２７", " 　７２８", " 　７２９", " 　７３０",
            " 　７３１", " 　７３２", " 　７３３", " 　７３４", " 　７３５", " 　７３６", " 　７３７", " 　７３８", " 　７３９", " 　７４０",
            " 　７４１", " 　７４２", " 　７４３", " 　７４４", " 　７４５", " 　７４６", " 　７４７", " 　７４８", " 　７４９", " 　７５０",
            " 　７５１", " 　７５２", " 　７５３", " 　７５４", " 　７５５", " 　７５６", " 　７５７", " 　７５８", " 　７５９", " 　７６０",
            " 　７６１", " 　７６２", " 　７６３", " 　７６４", " 　７６５", " 　７６６", " 　７６７", " 　７６８", " 　７６９", " 　７７０",
            " 　７７１", " 　７７２", " 　７７３", " 　７７４", " 　７７５", " 　７７６", " 　７７７", " 　７７８", " 　７７９", " 　７８０",
            " 　７８１", " 　７８２", " 　７８３", " 　７８４", " 　７８５", " 　７８６", " 　７８７", " 　７８８", " 　７８９", " 　７９０",
            " 　７９１", " 　７９２", " 　７９３", " 　７９４", " 　７９５", " 　７９６", " 　７９７", " 　７９８", " 　７９９", " 　８００",
            " 　８０１", " 　８０２", " 　８０３", " 　８０４", " 　８０５", " 　８０６", " 　８０７", " 　８０８", " 　８０９", " 　８１０",
            " 　８１１", " 　８１２", " 　８１３", " 　８１４", " 　８１５", " 　８１６", " 　８１７", " 　８１８", " 　８１９", " 　８２０",
            " 　８２１", " 　８２２", " 　８２３", " 　８２４", " 　８２５", " 　８２６", " 　８２７", " 　８２８", " 　８２９", " 　８３０",
            " 　８３１", " 　８３２", " 　８３３", " 　８３４", " 　８３５", " 　８３６", " 　８３７", " 　８３８", " 　８３９", " 　８４０",
            " 　８４１", " 　８４２", " 　８４３", " 　８４４", " 　８４５", " 　８４６", " 　８４７", " 　８４８", " 　８４９", " 　８５０",
            " 　８５１", " 　８５２", " 　８５３", " 　８５４", " 　８５５", " 　８５６", " 　８５７", " 　８５８", " 　８５９", " 　８６０",
            " 　８６１", " 　８６２", " 　８６３", " 　８６４", " 　８６５", " 　８６６", " 　８６７", " 　８６８", " 　８６９", " 　８７０",
            " 　８７１", " 　８７２", " 　８７３", " 　８７４", " 　８７５", " 　８７６", " 　８７７", " 　８７８", " 　８７９", " 　８８０",
            " 　８８１", " 　８８２", " 　８８３", " 　８８４", " 　８８５", " 　８８６", " 　８８７", " 　８８８", " 　８８９", " 　８９０",
            " 　８９１", " 　８９２", " 　８９３", " 　８９４", " 　８９５", " 　８９６", " 　８９７", " 　８９８", " 　８９９", " 　９００",
            " 　９０１", " 　９０２", " 　９０３", " 　９０４", " 　９０５", " 　９０６", " 　９０７", " 　９０８", " 　９０９", " 　９１０",
            " 　９１１", " 　９１２", " 　９１３", " 　９１４", " 　９１５", " 　９１６", " 　９１７", " 　９１８", " 　９１９", " 　９２０",
            " 　９２１", " 　９２２", " 　９２３", " 　９２４", " 　９２５", " 　９２６", " 　９２７", " 　９２８", " 　９２９", " 　９３０",
            " 　９３１", " 　９３２", " 　９３３", " 　９３４", " 　９３５", " 　９３６", " 　９３７", " 　９３８", " 　９３９", " 　９４０",
            " 　９４１", " 　９４２", " 　９４３", " 　９４４", " 　９４５", " 　９４６", " 　９４７", " 　９４８", " 　９４９", " 　９５０",
            " 　９５１", " 　９５２", " 　９５３", " 　９５４", " 　９５５", " 　９５６", " 　９５７", " 　９５８", " 　９５９", " 　９６０",
            " 　９６１", " 　９６２", " 　９６３", " 　９６４", " 　９６５", " 　９６６", " 　９６７", " 　９６８", " 　９６９", " 　９７０",
            " 　９７１", " 　９７２", " 　９７３", " 　９７４", " 　９７５", " 　９７６", " 　９７７", " 　９７８", " 　９７９", " 　９８０",
            " 　９８１", " 　９８２", " 　９８３", " 　９８４", " 　９８５", " 　９８６", " 　９８７", " 　９８８", " 　９８９", " 　９９０",
            " 　９９１", " 　９９２", " 　９９３", " 　９９４", " 　９９５", " 　９９６", " 　９９７", " 　９９８", " 　９９９", " １０００"
        })
        Me.ComboBox1.Location = New System.Drawing.Point(120, 32)
        Me.ComboBox1.MaxDropDownItems = 20
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(320, 72)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 93
        Me.PictureBox1.TabStop = False
        '
        'Form105
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.Text = "グループ登録　＜グループ－グループ間のコピー＞"
        Me.ClientSize = New System.Drawing.Size(682, 199)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form105"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
