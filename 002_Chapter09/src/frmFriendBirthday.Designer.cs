namespace Chapter_09
{
    partial class frmFriendBirthday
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
            this.lblList = new System.Windows.Forms.Label();
            this.cboFriends = new System.Windows.Forms.ComboBox();
            this.lblBirthday = new System.Windows.Forms.Label();
            this.btnOK = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // lblList
            // 
            this.lblList.AutoSize = true;
            this.lblList.Location = new System.Drawing.Point(12, 9);
            this.lblList.Name = "lblList";
            // 
            // cboFriends
            // 
            this.cboFriends.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboFriends.Location = new System.Drawing.Point(12, 130);
            this.cboFriends.Name = "cboFriends";
            this.cboFriends.Size = new System.Drawing.Size(180, 21);
            this.cboFriends.TabIndex = 0;
            this.cboFriends.SelectedIndexChanged += new System.EventHandler(this.cboFriends_SelectedIndexChanged);
            // 
            // lblBirthday
            // 
            this.lblBirthday.AutoSize = true;
            this.lblBirthday.Location = new System.Drawing.Point(12, 160);
            this.lblBirthday.Name = "lblBirthday";
            // 
            // btnOK
            // 
            this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.btnOK.Location = new System.Drawing.Point(205, 185);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(75, 23);
            this.btnOK.TabIndex = 1;
            this.btnOK.Text = "OK";
            this.btnOK.UseVisualStyleBackColor = true;
            // 
            // frmFriendBirthday
            // 
            this.AcceptButton = this.btnOK;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoSize = true;
            this.ClientSize = new System.Drawing.Size(292, 220);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.lblBirthday);
            this.Controls.Add(this.cboFriends);
            this.Controls.Add(this.lblList);
            this.Name = "frmFriendBirthday";
            this.Text = "Friend's Birthday";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private System.Windows.Forms.Label lblList;
        private System.Windows.Forms.ComboBox cboFriends;
        private System.Windows.Forms.Label lblBirthday;
        private System.Windows.Forms.Button btnOK;
    }
}
