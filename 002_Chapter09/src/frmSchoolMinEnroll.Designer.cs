namespace Chapter_09
{
    partial class frmSchoolMinEnroll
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
            this.lblName = new System.Windows.Forms.Label();
            this.txtName = new System.Windows.Forms.TextBox();
            this.lblEnrolled = new System.Windows.Forms.Label();
            this.txtEnrolled = new System.Windows.Forms.TextBox();
            this.lblMinEnrolled = new System.Windows.Forms.Label();
            this.txtMinEnrolled = new System.Windows.Forms.TextBox();
            this.btnOK = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // lblName
            // 
            this.lblName.AutoSize = true;
            this.lblName.Location = new System.Drawing.Point(12, 15);
            this.lblName.Name = "lblName";
            this.lblName.Text = "School Name:";
            // 
            // txtName
            // 
            this.txtName.Location = new System.Drawing.Point(130, 12);
            this.txtName.Name = "txtName";
            this.txtName.Size = new System.Drawing.Size(150, 20);
            this.txtName.TabIndex = 0;
            // 
            // lblEnrolled
            // 
            this.lblEnrolled.AutoSize = true;
            this.lblEnrolled.Location = new System.Drawing.Point(12, 41);
            this.lblEnrolled.Name = "lblEnrolled";
            this.lblEnrolled.Text = "Students Enrolled:";
            // 
            // txtEnrolled
            // 
            this.txtEnrolled.Location = new System.Drawing.Point(130, 38);
            this.txtEnrolled.Name = "txtEnrolled";
            this.txtEnrolled.Size = new System.Drawing.Size(150, 20);
            this.txtEnrolled.TabIndex = 1;
            // 
            // lblMinEnrolled
            // 
            this.lblMinEnrolled.AutoSize = true;
            this.lblMinEnrolled.Location = new System.Drawing.Point(12, 67);
            this.lblMinEnrolled.Name = "lblMinEnrolled";
            this.lblMinEnrolled.Text = "Minimum Enrollment:";
            // 
            // txtMinEnrolled
            // 
            this.txtMinEnrolled.Location = new System.Drawing.Point(130, 64);
            this.txtMinEnrolled.Name = "txtMinEnrolled";
            this.txtMinEnrolled.Size = new System.Drawing.Size(150, 20);
            this.txtMinEnrolled.TabIndex = 2;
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
            // frmSchoolMinEnroll
            // 
            this.AcceptButton = this.btnOK;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(292, 129);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.txtMinEnrolled);
            this.Controls.Add(this.lblMinEnrolled);
            this.Controls.Add(this.txtEnrolled);
            this.Controls.Add(this.lblEnrolled);
            this.Controls.Add(this.txtName);
            this.Controls.Add(this.lblName);
            this.Name = "frmSchoolMinEnroll";
            this.Text = "School";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private System.Windows.Forms.Label lblName;
        private System.Windows.Forms.TextBox txtName;
        private System.Windows.Forms.Label lblEnrolled;
        private System.Windows.Forms.TextBox txtEnrolled;
        private System.Windows.Forms.Label lblMinEnrolled;
        private System.Windows.Forms.TextBox txtMinEnrolled;
        private System.Windows.Forms.Button btnOK;
    }
}
