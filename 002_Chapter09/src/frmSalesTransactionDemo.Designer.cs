namespace Chapter_09
{
    partial class frmSalesTransactionDemo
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
            this.lblSpName = new System.Windows.Forms.Label();
            this.txtSpName = new System.Windows.Forms.TextBox();
            this.lblSale = new System.Windows.Forms.Label();
            this.txtSale = new System.Windows.Forms.TextBox();
            this.lblCommissionRate = new System.Windows.Forms.Label();
            this.txtCommissionRate = new System.Windows.Forms.TextBox();
            this.btnOK = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // lblSpName
            // 
            this.lblSpName.AutoSize = true;
            this.lblSpName.Location = new System.Drawing.Point(12, 15);
            this.lblSpName.Name = "lblSpName";
            this.lblSpName.Text = "Salesperson's Name:";
            // 
            // txtSpName
            // 
            this.txtSpName.Location = new System.Drawing.Point(130, 12);
            this.txtSpName.Name = "txtSpName";
            this.txtSpName.Size = new System.Drawing.Size(150, 20);
            this.txtSpName.TabIndex = 0;
            // 
            // lblSale
            // 
            this.lblSale.AutoSize = true;
            this.lblSale.Location = new System.Drawing.Point(12, 41);
            this.lblSale.Name = "lblSale";
            this.lblSale.Text = "Sale Total:";
            // 
            // txtSale
            // 
            this.txtSale.Location = new System.Drawing.Point(130, 38);
            this.txtSale.Name = "txtSale";
            this.txtSale.Size = new System.Drawing.Size(150, 20);
            this.txtSale.TabIndex = 1;
            // 
            // lblCommissionRate
            // 
            this.lblCommissionRate.AutoSize = true;
            this.lblCommissionRate.Location = new System.Drawing.Point(12, 67);
            this.lblCommissionRate.Name = "lblCommissionRate";
            this.lblCommissionRate.Text = "Commission Rate:";
            // 
            // txtCommissionRate
            // 
            this.txtCommissionRate.Location = new System.Drawing.Point(130, 64);
            this.txtCommissionRate.Name = "txtCommissionRate";
            this.txtCommissionRate.Size = new System.Drawing.Size(150, 20);
            this.txtCommissionRate.TabIndex = 2;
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
            // frmSalesTransactionDemo
            // 
            this.AcceptButton = this.btnOK;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(292, 129);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.txtCommissionRate);
            this.Controls.Add(this.lblCommissionRate);
            this.Controls.Add(this.txtSale);
            this.Controls.Add(this.lblSale);
            this.Controls.Add(this.txtSpName);
            this.Controls.Add(this.lblSpName);
            this.Name = "frmSalesTransactionDemo";
            this.Text = "Sales Transaction";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private System.Windows.Forms.Label lblSpName;
        private System.Windows.Forms.TextBox txtSpName;
        private System.Windows.Forms.Label lblSale;
        private System.Windows.Forms.TextBox txtSale;
        private System.Windows.Forms.Label lblCommissionRate;
        private System.Windows.Forms.TextBox txtCommissionRate;
        private System.Windows.Forms.Button btnOK;
    }
}
