namespace Chapter_09
{
    partial class frmLunchDemo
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
            this.lblEntree = new System.Windows.Forms.Label();
            this.txtEntree = new System.Windows.Forms.TextBox();
            this.lblSideDish = new System.Windows.Forms.Label();
            this.txtSideDish = new System.Windows.Forms.TextBox();
            this.lblDrink = new System.Windows.Forms.Label();
            this.txtDrink = new System.Windows.Forms.TextBox();
            this.btnOK = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // lblEntree
            // 
            this.lblEntree.AutoSize = true;
            this.lblEntree.Location = new System.Drawing.Point(12, 15);
            this.lblEntree.Name = "lblEntree";
            this.lblEntree.Text = "Entree:";
            // 
            // txtEntree
            // 
            this.txtEntree.Location = new System.Drawing.Point(130, 12);
            this.txtEntree.Name = "txtEntree";
            this.txtEntree.Size = new System.Drawing.Size(150, 20);
            this.txtEntree.TabIndex = 0;
            // 
            // lblSideDish
            // 
            this.lblSideDish.AutoSize = true;
            this.lblSideDish.Location = new System.Drawing.Point(12, 41);
            this.lblSideDish.Name = "lblSideDish";
            this.lblSideDish.Text = "Side Dish:";
            // 
            // txtSideDish
            // 
            this.txtSideDish.Location = new System.Drawing.Point(130, 38);
            this.txtSideDish.Name = "txtSideDish";
            this.txtSideDish.Size = new System.Drawing.Size(150, 20);
            this.txtSideDish.TabIndex = 1;
            // 
            // lblDrink
            // 
            this.lblDrink.AutoSize = true;
            this.lblDrink.Location = new System.Drawing.Point(12, 67);
            this.lblDrink.Name = "lblDrink";
            this.lblDrink.Text = "Drink:";
            // 
            // txtDrink
            // 
            this.txtDrink.Location = new System.Drawing.Point(130, 64);
            this.txtDrink.Name = "txtDrink";
            this.txtDrink.Size = new System.Drawing.Size(150, 20);
            this.txtDrink.TabIndex = 2;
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
            // frmLunchDemo
            // 
            this.AcceptButton = this.btnOK;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(292, 129);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.txtDrink);
            this.Controls.Add(this.lblDrink);
            this.Controls.Add(this.txtSideDish);
            this.Controls.Add(this.lblSideDish);
            this.Controls.Add(this.txtEntree);
            this.Controls.Add(this.lblEntree);
            this.Name = "frmLunchDemo";
            this.Text = "Lunch";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private System.Windows.Forms.Label lblEntree;
        private System.Windows.Forms.TextBox txtEntree;
        private System.Windows.Forms.Label lblSideDish;
        private System.Windows.Forms.TextBox txtSideDish;
        private System.Windows.Forms.Label lblDrink;
        private System.Windows.Forms.TextBox txtDrink;
        private System.Windows.Forms.Button btnOK;
    }
}
