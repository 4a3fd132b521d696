namespace Chapter_09
{
    partial class frmFractionDemo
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
            this.lblWhole = new System.Windows.Forms.Label();
            this.txtWhole = new System.Windows.Forms.TextBox();
            this.lblNumerator = new System.Windows.Forms.Label();
            this.txtNumerator = new System.Windows.Forms.TextBox();
            this.lblDenominator = new System.Windows.Forms.Label();
            this.txtDenominator = new System.Windows.Forms.TextBox();
            this.btnOK = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // lblWhole
            // 
            this.lblWhole.AutoSize = true;
            this.lblWhole.Location = new System.Drawing.Point(12, 15);
            this.lblWhole.Name = "lblWhole";
            this.lblWhole.Text = "Whole Number:";
            // 
            // txtWhole
            // 
            this.txtWhole.Location = new System.Drawing.Point(130, 12);
            this.txtWhole.Name = "txtWhole";
            this.txtWhole.Size = new System.Drawing.Size(150, 20);
            this.txtWhole.TabIndex = 0;
            // 
            // lblNumerator
            // 
            this.lblNumerator.AutoSize = true;
            this.lblNumerator.Location = new System.Drawing.Point(12, 41);
            this.lblNumerator.Name = "lblNumerator";
            this.lblNumerator.Text = "Numerator:";
            // 
            // txtNumerator
            // 
            this.txtNumerator.Location = new System.Drawing.Point(130, 38);
            this.txtNumerator.Name = "txtNumerator";
            this.txtNumerator.Size = new System.Drawing.Size(150, 20);
            this.txtNumerator.TabIndex = 1;
            // 
            // lblDenominator
            // 
            this.lblDenominator.AutoSize = true;
            this.lblDenominator.Location = new System.Drawing.Point(12, 67);
            this.lblDenominator.Name = "lblDenominator";
            this.lblDenominator.Text = "Denominator:";
            // 
            // txtDenominator
            // 
            this.txtDenominator.Location = new System.Drawing.Point(130, 64);
            this.txtDenominator.Name = "txtDenominator";
            this.txtDenominator.Size = new System.Drawing.Size(150, 20);
            this.txtDenominator.TabIndex = 2;
            // 
            // btnOK
            // 
            this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.btnOK.Location = new System.Drawing.Point(205, 94);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(75, 23);
            this.btnOK.TabIndex = 3;
            this.btnOK.Text = "OK";
            this.btnOK.UseVisualStyleBackColor = true;
            // 
            // frmFractionDemo
            // 
            this.AcceptButton = this.btnOK;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(292, 129);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.txtDenominator);
            this.Controls.Add(this.lblDenominator);
            this.Controls.Add(this.txtNumerator);
            this.Controls.Add(this.lblNumerator);
            this.Controls.Add(this.txtWhole);
            this.Controls.Add(this.lblWhole);
            this.Name = "frmFractionDemo";
            this.Text = "Fraction";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private System.Windows.Forms.Label lblWhole;
        private System.Windows.Forms.TextBox txtWhole;
        private System.Windows.Forms.Label lblNumerator;
        private System.Windows.Forms.TextBox txtNumerator;
        private System.Windows.Forms.Label lblDenominator;
        private System.Windows.Forms.TextBox txtDenominator;
        private System.Windows.Forms.Button btnOK;
    }
}
