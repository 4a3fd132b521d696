namespace Chapter_09
{
    partial class frmCarDemo
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.lblModel = new System.Windows.Forms.Label();
            this.txtModel = new System.Windows.Forms.TextBox();
            this.lblMpg = new System.Windows.Forms.Label();
            this.txtMpg = new System.Windows.Forms.TextBox();
            this.btnOK = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // lblModel
            // 
            this.lblModel.AutoSize = true;
            this.lblModel.Location = new System.Drawing.Point(12, 15);
            this.lblModel.Name = "lblModel";
            this.lblModel.Text = "Model:";
            // 
            // txtModel
            // 
            this.txtModel.Location = new System.Drawing.Point(130, 12);
            this.txtModel.Name = "txtModel";
            this.txtModel.Size = new System.Drawing.Size(150, 20);
            this.txtModel.TabIndex = 0;
            // 
            // lblMpg
            // 
            this.lblMpg.AutoSize = true;
            this.lblMpg.Location = new System.Drawing.Point(12, 41);
            this.lblMpg.Name = "lblMpg";
            this.lblMpg.Text = "Miles per Gallon:";
            // 
            // txtMpg
            // 
            this.txtMpg.Location = new System.Drawing.Point(130, 38);
            this.txtMpg.Name = "txtMpg";
            this.txtMpg.Size = new System.Drawing.Size(150, 20);
            this.txtMpg.TabIndex = 1;
            // 
            // btnOK
            // 
            this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.btnOK.Location = new System.Drawing.Point(205, 68);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(75, 23);
            this.btnOK.TabIndex = 2;
            this.btnOK.Text = "OK";
            this.btnOK.UseVisualStyleBackColor = true;
            // 
            // frmCarDemo
            // 
            this.AcceptButton = this.btnOK;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(292, 103);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.txtMpg);
            this.Controls.Add(this.lblMpg);
            this.Controls.Add(this.txtModel);
            this.Controls.Add(this.lblModel);
            this.Name = "frmCarDemo";
            this.Text = "Car";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private System.Windows.Forms.Label lblModel;
        private System.Windows.Forms.TextBox txtModel;
        private System.Windows.Forms.Label lblMpg;
        private System.Windows.Forms.TextBox txtMpg;
        private System.Windows.Forms.Button btnOK;
    }
}
