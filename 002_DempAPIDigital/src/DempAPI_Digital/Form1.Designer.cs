namespace DempAPI_Digital
{
    partial class Form1
    {
        private System.ComponentModel.IContainer components = null;

        private System.Windows.Forms.Label State1;


        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows 窗體設計工具產生的程式碼

        /// <summary>
        /// 此為設計工具支援所必須的方法 - 請勿使用程式碼編輯器
        /// 修改這個方法的內容。
        /// </summary>
        private void InitializeComponent()
        {
            this.State1 = new System.Windows.Forms.Label();
            this.lbIndex = new System.Windows.Forms.Label();
            this.btnSwitch = new System.Windows.Forms.Button();
            this.tbIndex = new System.Windows.Forms.TextBox();
            this.btnInitial = new System.Windows.Forms.Button();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.lbStatus = new System.Windows.Forms.Label();
            this.tbStatus = new System.Windows.Forms.TextBox();
            this.groupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // State1
            // 
            this.State1.AutoSize = true;
            this.State1.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.State1.ForeColor = System.Drawing.SystemColors.HotTrack;
            this.State1.Location = new System.Drawing.Point(202, 61);
            this.State1.Name = "State1";
            this.State1.Size = new System.Drawing.Size(0, 19);
            this.State1.TabIndex = 0;
            // 
            // lbIndex
            // 
            this.lbIndex.AutoSize = true;
            this.lbIndex.Location = new System.Drawing.Point(32, 37);
            this.lbIndex.Name = "lbIndex";
            this.lbIndex.Size = new System.Drawing.Size(108, 12);
            this.lbIndex.TabIndex = 17;
            this.lbIndex.Text = "Device Index  (1~50):";
            // 
            // btnSwitch
            // 
            this.btnSwitch.Location = new System.Drawing.Point(197, 115);
            this.btnSwitch.Name = "btnSwitch";
            this.btnSwitch.Size = new System.Drawing.Size(86, 23);
            this.btnSwitch.TabIndex = 12;
            this.btnSwitch.Text = "Switch Power";
            this.btnSwitch.UseVisualStyleBackColor = true;
            this.btnSwitch.Click += new System.EventHandler(this.btnSwitch_Click);
            // 
            // tbIndex
            // 
            this.tbIndex.Font = new System.Drawing.Font("新細明體", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
            this.tbIndex.Location = new System.Drawing.Point(197, 34);
            this.tbIndex.Name = "tbIndex";
            this.tbIndex.Size = new System.Drawing.Size(51, 22);
            this.tbIndex.TabIndex = 18;
            this.tbIndex.TextChanged += new System.EventHandler(this.tbIndex_TextChanged);
            // 
            // btnInitial
            // 
            this.btnInitial.Location = new System.Drawing.Point(46, 186);
            this.btnInitial.Name = "btnInitial";
            this.btnInitial.Size = new System.Drawing.Size(85, 23);
            this.btnInitial.TabIndex = 19;
            this.btnInitial.Text = "Initial";
            this.btnInitial.UseVisualStyleBackColor = true;
            this.btnInitial.Click += new System.EventHandler(this.btnInitial_Click);
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.lbStatus);
            this.groupBox1.Controls.Add(this.tbStatus);
            this.groupBox1.Controls.Add(this.lbIndex);
            this.groupBox1.Controls.Add(this.btnSwitch);
            this.groupBox1.Controls.Add(this.State1);
            this.groupBox1.Controls.Add(this.tbIndex);
            this.groupBox1.Enabled = false;
            this.groupBox1.Location = new System.Drawing.Point(12, 20);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(330, 148);
            this.groupBox1.TabIndex = 20;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "Device Power Control";
            // 
            // lbStatus
            // 
            this.lbStatus.AutoSize = true;
            this.lbStatus.Location = new System.Drawing.Point(32, 78);
            this.lbStatus.Name = "lbStatus";
            this.lbStatus.Size = new System.Drawing.Size(70, 12);
            this.lbStatus.TabIndex = 20;
            this.lbStatus.Text = "Device Status:";
            // 
            // tbStatus
            // 
            this.tbStatus.Enabled = false;
            this.tbStatus.Font = new System.Drawing.Font("新細明體", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
            this.tbStatus.Location = new System.Drawing.Point(197, 75);
            this.tbStatus.Name = "tbStatus";
            this.tbStatus.Size = new System.Drawing.Size(51, 22);
            this.tbStatus.TabIndex = 21;
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(355, 231);
            this.Controls.Add(this.groupBox1);
            this.Controls.Add(this.btnInitial);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.Name = "Form1";
            this.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide;
            this.Text = "Demo API Package";
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        internal System.Windows.Forms.Label lbIndex;
        internal System.Windows.Forms.Button btnSwitch;
        private System.Windows.Forms.TextBox tbIndex;
        internal System.Windows.Forms.Button btnInitial;
        private System.Windows.Forms.GroupBox groupBox1;
        internal System.Windows.Forms.Label lbStatus;
        private System.Windows.Forms.TextBox tbStatus;
    }
}
