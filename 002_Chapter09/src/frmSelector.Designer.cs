namespace Chapter_09
{
    partial class frmSelector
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
            this.cmdExercise_01 = new System.Windows.Forms.Button();
            this.cmdExercise_02 = new System.Windows.Forms.Button();
            this.cmdExercise_03 = new System.Windows.Forms.Button();
            this.cmdExercise_04 = new System.Windows.Forms.Button();
            this.cmdExercise_05 = new System.Windows.Forms.Button();
            this.cmdExercise_06A = new System.Windows.Forms.Button();
            this.cmdExercise_06B = new System.Windows.Forms.Button();
            this.cmdExercise_07 = new System.Windows.Forms.Button();
            this.cmdExercise_08A = new System.Windows.Forms.Button();
            this.cmdExercise_08B = new System.Windows.Forms.Button();
            this.cmdExercise_09A = new System.Windows.Forms.Button();
            this.cmdExercise_09B = new System.Windows.Forms.Button();
            this.cmdExercise_09C = new System.Windows.Forms.Button();
            this.cmdExercise_10A = new System.Windows.Forms.Button();
            this.cmdExercise_10B = new System.Windows.Forms.Button();
            this.cmdExercise_11A = new System.Windows.Forms.Button();
            this.cmdExercise_11B = new System.Windows.Forms.Button();
            this.cmdExercise_11C = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // cmdExercise_01
            // 
            this.cmdExercise_01.Location = new System.Drawing.Point(12, 12);
            this.cmdExercise_01.Name = "cmdExercise_01";
            this.cmdExercise_01.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_01.TabIndex = 0;
            this.cmdExercise_01.Text = "Exercise 1";
            this.cmdExercise_01.UseVisualStyleBackColor = true;
            this.cmdExercise_01.Click += new System.EventHandler(this.cmdExercise_01_Click);
            // 
            // cmdExercise_02
            // 
            this.cmdExercise_02.Location = new System.Drawing.Point(12, 41);
            this.cmdExercise_02.Name = "cmdExercise_02";
            this.cmdExercise_02.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_02.TabIndex = 1;
            this.cmdExercise_02.Text = "Exercise 2";
            this.cmdExercise_02.UseVisualStyleBackColor = true;
            this.cmdExercise_02.Click += new System.EventHandler(this.cmdExercise_02_Click);
            // 
            // cmdExercise_03
            // 
            this.cmdExercise_03.Location = new System.Drawing.Point(12, 70);
            this.cmdExercise_03.Name = "cmdExercise_03";
            this.cmdExercise_03.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_03.TabIndex = 2;
            this.cmdExercise_03.Text = "Exercise 3";
            this.cmdExercise_03.UseVisualStyleBackColor = true;
            this.cmdExercise_03.Click += new System.EventHandler(this.cmdExercise_03_Click);
            // 
            // cmdExercise_04
            // 
            this.cmdExercise_04.Location = new System.Drawing.Point(12, 99);
            this.cmdExercise_04.Name = "cmdExercise_04";
            this.cmdExercise_04.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_04.TabIndex = 3;
            this.cmdExercise_04.Text = "Exercise 4";
            this.cmdExercise_04.UseVisualStyleBackColor = true;
            this.cmdExercise_04.Click += new System.EventHandler(this.cmdExercise_04_Click);
            // 
            // cmdExercise_05
            // 
            this.cmdExercise_05.Location = new System.Drawing.Point(12, 128);
            this.cmdExercise_05.Name = "cmdExercise_05";
            this.cmdExercise_05.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_05.TabIndex = 4;
            this.cmdExercise_05.Text = "Exercise 5";
            this.cmdExercise_05.UseVisualStyleBackColor = true;
            this.cmdExercise_05.Click += new System.EventHandler(this.cmdExercise_05_Click);
            // 
            // cmdExercise_06A
            // 
            this.cmdExercise_06A.Location = new System.Drawing.Point(12, 157);
            this.cmdExercise_06A.Name = "cmdExercise_06A";
            this.cmdExercise_06A.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_06A.TabIndex = 5;
            this.cmdExercise_06A.Text = "Exercise 6A";
            this.cmdExercise_06A.UseVisualStyleBackColor = true;
            this.cmdExercise_06A.Click += new System.EventHandler(this.cmdExercise_06A_Click);
            // 
            // cmdExercise_06B
            // 
            this.cmdExercise_06B.Location = new System.Drawing.Point(12, 186);
            this.cmdExercise_06B.Name = "cmdExercise_06B";
            this.cmdExercise_06B.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_06B.TabIndex = 6;
            this.cmdExercise_06B.Text = "Exercise 6B";
            this.cmdExercise_06B.UseVisualStyleBackColor = true;
            this.cmdExercise_06B.Click += new System.EventHandler(this.cmdExercise_06B_Click);
            // 
            // cmdExercise_07
            // 
            this.cmdExercise_07.Location = new System.Drawing.Point(12, 215);
            this.cmdExercise_07.Name = "cmdExercise_07";
            this.cmdExercise_07.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_07.TabIndex = 7;
            this.cmdExercise_07.Text = "Exercise 7";
            this.cmdExercise_07.UseVisualStyleBackColor = true;
            this.cmdExercise_07.Click += new System.EventHandler(this.cmdExercise_07_Click);
            // 
            // cmdExercise_08A
            // 
            this.cmdExercise_08A.Location = new System.Drawing.Point(12, 244);
            this.cmdExercise_08A.Name = "cmdExercise_08A";
            this.cmdExercise_08A.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_08A.TabIndex = 8;
            this.cmdExercise_08A.Text = "Exercise 8A";
            this.cmdExercise_08A.UseVisualStyleBackColor = true;
            this.cmdExercise_08A.Click += new System.EventHandler(this.cmdExercise_08A_Click);
            // 
            // cmdExercise_08B
            // 
            this.cmdExercise_08B.Location = new System.Drawing.Point(12, 273);
            this.cmdExercise_08B.Name = "cmdExercise_08B";
            this.cmdExercise_08B.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_08B.TabIndex = 9;
            this.cmdExercise_08B.Text = "Exercise 8B";
            this.cmdExercise_08B.UseVisualStyleBackColor = true;
            this.cmdExercise_08B.Click += new System.EventHandler(this.cmdExercise_08B_Click);
            // 
            // cmdExercise_09A
            // 
            this.cmdExercise_09A.Location = new System.Drawing.Point(12, 302);
            this.cmdExercise_09A.Name = "cmdExercise_09A";
            this.cmdExercise_09A.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_09A.TabIndex = 10;
            this.cmdExercise_09A.Text = "Exercise 9A";
            this.cmdExercise_09A.UseVisualStyleBackColor = true;
            this.cmdExercise_09A.Click += new System.EventHandler(this.cmdExercise_09A_Click);
            // 
            // cmdExercise_09B
            // 
            this.cmdExercise_09B.Location = new System.Drawing.Point(12, 331);
            this.cmdExercise_09B.Name = "cmdExercise_09B";
            this.cmdExercise_09B.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_09B.TabIndex = 11;
            this.cmdExercise_09B.Text = "Exercise 9B";
            this.cmdExercise_09B.UseVisualStyleBackColor = true;
            this.cmdExercise_09B.Click += new System.EventHandler(this.cmdExercise_09B_Click);
            // 
            // cmdExercise_09C
            // 
            this.cmdExercise_09C.Location = new System.Drawing.Point(12, 360);
            this.cmdExercise_09C.Name = "cmdExercise_09C";
            this.cmdExercise_09C.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_09C.TabIndex = 12;
            this.cmdExercise_09C.Text = "Exercise 9C";
            this.cmdExercise_09C.UseVisualStyleBackColor = true;
            this.cmdExercise_09C.Click += new System.EventHandler(this.cmdExercise_09C_Click);
            // 
            // cmdExercise_10A
            // 
            this.cmdExercise_10A.Location = new System.Drawing.Point(12, 389);
            this.cmdExercise_10A.Name = "cmdExercise_10A";
            this.cmdExercise_10A.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_10A.TabIndex = 13;
            this.cmdExercise_10A.Text = "Exercise 10A";
            this.cmdExercise_10A.UseVisualStyleBackColor = true;
            this.cmdExercise_10A.Click += new System.EventHandler(this.cmdExercise_10A_Click);
            // 
            // cmdExercise_10B
            // 
            this.cmdExercise_10B.Location = new System.Drawing.Point(12, 418);
            this.cmdExercise_10B.Name = "cmdExercise_10B";
            this.cmdExercise_10B.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_10B.TabIndex = 14;
            this.cmdExercise_10B.Text = "Exercise 10B";
            this.cmdExercise_10B.UseVisualStyleBackColor = true;
            this.cmdExercise_10B.Click += new System.EventHandler(this.cmdExercise_10B_Click);
            // 
            // cmdExercise_11A
            // 
            this.cmdExercise_11A.Location = new System.Drawing.Point(12, 447);
            this.cmdExercise_11A.Name = "cmdExercise_11A";
            this.cmdExercise_11A.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_11A.TabIndex = 15;
            this.cmdExercise_11A.Text = "Exercise 11A";
            this.cmdExercise_11A.UseVisualStyleBackColor = true;
            this.cmdExercise_11A.Click += new System.EventHandler(this.cmdExercise_11A_Click);
            // 
            // cmdExercise_11B
            // 
            this.cmdExercise_11B.Location = new System.Drawing.Point(12, 476);
            this.cmdExercise_11B.Name = "cmdExercise_11B";
            this.cmdExercise_11B.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_11B.TabIndex = 16;
            this.cmdExercise_11B.Text = "Exercise 11B";
            this.cmdExercise_11B.UseVisualStyleBackColor = true;
            this.cmdExercise_11B.Click += new System.EventHandler(this.cmdExercise_11B_Click);
            // 
            // cmdExercise_11C
            // 
            this.cmdExercise_11C.Location = new System.Drawing.Point(12, 505);
            this.cmdExercise_11C.Name = "cmdExercise_11C";
            this.cmdExercise_11C.Size = new System.Drawing.Size(153, 23);
            this.cmdExercise_11C.TabIndex = 17;
            this.cmdExercise_11C.Text = "Exercise 11C";
            this.cmdExercise_11C.UseVisualStyleBackColor = true;
            this.cmdExercise_11C.Click += new System.EventHandler(this.cmdExercise_11C_Click);
            // 
            // frmSelector
            // 
            this.AcceptButton = this.cmdExercise_01;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(177, 539);
            this.Controls.Add(this.cmdExercise_11C);
            this.Controls.Add(this.cmdExercise_11B);
            this.Controls.Add(this.cmdExercise_11A);
            this.Controls.Add(this.cmdExercise_10B);
            this.Controls.Add(this.cmdExercise_10A);
            this.Controls.Add(this.cmdExercise_09C);
            this.Controls.Add(this.cmdExercise_09B);
            this.Controls.Add(this.cmdExercise_09A);
            this.Controls.Add(this.cmdExercise_08B);
            this.Controls.Add(this.cmdExercise_08A);
            this.Controls.Add(this.cmdExercise_07);
            this.Controls.Add(this.cmdExercise_06B);
            this.Controls.Add(this.cmdExercise_06A);
            this.Controls.Add(this.cmdExercise_05);
            this.Controls.Add(this.cmdExercise_04);
            this.Controls.Add(this.cmdExercise_03);
            this.Controls.Add(this.cmdExercise_02);
            this.Controls.Add(this.cmdExercise_01);
            this.Name = "frmSelector";
            this.Text = "Chapter 9";
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.Button cmdExercise_01;
        private System.Windows.Forms.Button cmdExercise_02;
        private System.Windows.Forms.Button cmdExercise_03;
        private System.Windows.Forms.Button cmdExercise_04;
        private System.Windows.Forms.Button cmdExercise_05;
        private System.Windows.Forms.Button cmdExercise_06A;
        private System.Windows.Forms.Button cmdExercise_06B;
        private System.Windows.Forms.Button cmdExercise_07;
        private System.Windows.Forms.Button cmdExercise_08A;
        private System.Windows.Forms.Button cmdExercise_08B;
        private System.Windows.Forms.Button cmdExercise_09A;
        private System.Windows.Forms.Button cmdExercise_09B;
        private System.Windows.Forms.Button cmdExercise_09C;
        private System.Windows.Forms.Button cmdExercise_10A;
        private System.Windows.Forms.Button cmdExercise_10B;
        private System.Windows.Forms.Button cmdExercise_11A;
        private System.Windows.Forms.Button cmdExercise_11B;
        private System.Windows.Forms.Button cmdExercise_11C;
    }
}
