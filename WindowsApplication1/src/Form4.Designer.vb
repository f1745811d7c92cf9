<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.WaveIn1 = New AxWaveInterfaceLib.AxWaveIn
        CType(Me.WaveIn1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WaveIn1
        '
        Me.WaveIn1.Enabled = True
        Me.WaveIn1.Location = New System.Drawing.Point(8, 8)
        Me.WaveIn1.Name = "WaveIn1"
        Me.WaveIn1.Channels = WaveInterfaceLib.ChannelsConstants.wifMono
        Me.WaveIn1.SamplesPerSec = WaveInterfaceLib.SamplesPerSecConstants.wifSPS8kHz
        Me.WaveIn1.BitsPerSample = WaveInterfaceLib.BitsPerSampleConstants.wifBPS16Bit
        Me.WaveIn1.Size = New System.Drawing.Size(32, 32)
        Me.WaveIn1.TabIndex = 0
        Me.WaveIn1.TabStop = False
        Me.WaveIn1.Visible = False
        '
        'Form4
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(120, 48)
        Me.Controls.Add(Me.WaveIn1)
        Me.Name = "Form4"
        Me.ShowInTaskbar = False
        Me.Text = "Form4"
        CType(Me.WaveIn1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WaveIn1 As AxWaveInterfaceLib.AxWaveIn

End Class
