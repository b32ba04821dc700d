namespace CalneLio
{
	partial class MainForm
	{
		/// <summary>
		/// Designer variable used to keep track of non-visual components.
		/// </summary>
		private System.ComponentModel.IContainer components = null;
		private System.Windows.Forms.RichTextBox richTextBoxInput;
		private System.Windows.Forms.Label labelInput;
		private System.Windows.Forms.Button buttonInput;
		private System.Windows.Forms.Button buttonProcess;
		private System.Windows.Forms.RichTextBox richTextBoxOutput;
		private System.Windows.Forms.TextBox textBoxDBHost;
		private System.Windows.Forms.TextBox textBoxDBName;
		private System.Windows.Forms.TextBox textBoxDBUser;
		private System.Windows.Forms.TextBox textBoxDBPass;
		private System.Windows.Forms.Label labelDBinfo;
		private System.Windows.Forms.Label labelDBuser;
		private System.Windows.Forms.Button buttonFindDB;
		
		/// <summary>
		/// Disposes resources used by the form.
		/// </summary>
		/// <param name="disposing">
		///   <c>true</c> if managed resources should be disposed; otherwise, <c>false</c>.
		/// </param>
		protected override void Dispose(bool disposing)
		{
			if (disposing) {
				if (components != null) {
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}
		
		/// <summary>
		/// This method is required for Windows Forms designer support.
		/// Do not change the method contents inside the source code editor. The Forms designer might
		/// not be able to load this method if it was changed manually.
		/// </summary>
		private void InitializeComponent()
		{
			this.richTextBoxInput = new System.Windows.Forms.RichTextBox();
			this.labelInput = new System.Windows.Forms.Label();
			this.buttonInput = new System.Windows.Forms.Button();
			this.buttonProcess = new System.Windows.Forms.Button();
			this.richTextBoxOutput = new System.Windows.Forms.RichTextBox();
			this.textBoxDBHost = new System.Windows.Forms.TextBox();
			this.textBoxDBName = new System.Windows.Forms.TextBox();
			this.textBoxDBUser = new System.Windows.Forms.TextBox();
			this.textBoxDBPass = new System.Windows.Forms.TextBox();
			this.labelDBinfo = new System.Windows.Forms.Label();
			this.labelDBuser = new System.Windows.Forms.Label();
			this.buttonFindDB = new System.Windows.Forms.Button();
			this.linkLabelInstructions = new System.Windows.Forms.LinkLabel();
			this.SuspendLayout();
			// 
			// richTextBoxInput
			// 
			this.richTextBoxInput.Location = new System.Drawing.Point(11, 69);
			this.richTextBoxInput.Name = "richTextBoxInput";
			this.richTextBoxInput.Size = new System.Drawing.Size(222, 218);
			this.richTextBoxInput.TabIndex = 0;
			this.richTextBoxInput.Text = "";
			// 
			// labelInput
			// 
			this.labelInput.Location = new System.Drawing.Point(9, 54);
			this.labelInput.Name = "labelInput";
			this.labelInput.Size = new System.Drawing.Size(224, 12);
			this.labelInput.TabIndex = 1;
			this.labelInput.Text = "Sadržaj datoteke OIB-a:";
			// 
			// buttonInput
			// 
			this.buttonInput.Location = new System.Drawing.Point(11, 293);
			this.buttonInput.Name = "buttonInput";
			this.buttonInput.Size = new System.Drawing.Size(222, 23);
			this.buttonInput.TabIndex = 2;
			this.buttonInput.Text = "Učitaj datoteku sa OIB-ima";
			this.buttonInput.UseVisualStyleBackColor = true;
			this.buttonInput.Click += new System.EventHandler(this.ButtonInputClick);
			// 
			// buttonProcess
			// 
			this.buttonProcess.Location = new System.Drawing.Point(243, 292);
			this.buttonProcess.Name = "buttonProcess";
			this.buttonProcess.Size = new System.Drawing.Size(232, 23);
			this.buttonProcess.TabIndex = 3;
			this.buttonProcess.Text = "Zapiši OIB-e u bazu";
			this.buttonProcess.UseVisualStyleBackColor = true;
			this.buttonProcess.Click += new System.EventHandler(this.ButtonProcessClick);
			// 
			// richTextBoxOutput
			// 
			this.richTextBoxOutput.Location = new System.Drawing.Point(243, 204);
			this.richTextBoxOutput.Name = "richTextBoxOutput";
			this.richTextBoxOutput.Size = new System.Drawing.Size(231, 82);
			this.richTextBoxOutput.TabIndex = 4;
			this.richTextBoxOutput.Text = "";
			// 
			// textBoxDBHost
			// 
			this.textBoxDBHost.Location = new System.Drawing.Point(243, 69);
			this.textBoxDBHost.Name = "textBoxDBHost";
			this.textBoxDBHost.Size = new System.Drawing.Size(231, 20);
			this.textBoxDBHost.TabIndex = 5;
			this.textBoxDBHost.Text = "localhost";
			// 
			// textBoxDBName
			// 
			this.textBoxDBName.Location = new System.Drawing.Point(242, 95);
			this.textBoxDBName.Name = "textBoxDBName";
			this.textBoxDBName.Size = new System.Drawing.Size(231, 20);
			this.textBoxDBName.TabIndex = 6;
			// 
			// textBoxDBUser
			// 
			this.textBoxDBUser.Location = new System.Drawing.Point(242, 133);
			this.textBoxDBUser.Name = "textBoxDBUser";
			this.textBoxDBUser.Size = new System.Drawing.Size(115, 20);
			this.textBoxDBUser.TabIndex = 7;
			this.textBoxDBUser.Text = "sa";
			// 
			// textBoxDBPass
			// 
			this.textBoxDBPass.Location = new System.Drawing.Point(363, 133);
			this.textBoxDBPass.Name = "textBoxDBPass";
			this.textBoxDBPass.PasswordChar = '#';
			this.textBoxDBPass.Size = new System.Drawing.Size(111, 20);
			this.textBoxDBPass.TabIndex = 8;
			this.textBoxDBPass.Text = "korisnik";
			// 
			// labelDBinfo
			// 
			this.labelDBinfo.Location = new System.Drawing.Point(243, 54);
			this.labelDBinfo.Name = "labelDBinfo";
			this.labelDBinfo.Size = new System.Drawing.Size(230, 12);
			this.labelDBinfo.TabIndex = 9;
			this.labelDBinfo.Text = "DB host / DB name";
			// 
			// labelDBuser
			// 
			this.labelDBuser.Location = new System.Drawing.Point(243, 118);
			this.labelDBuser.Name = "labelDBuser";
			this.labelDBuser.Size = new System.Drawing.Size(230, 12);
			this.labelDBuser.TabIndex = 10;
			this.labelDBuser.Text = "DB user / DB password";
			// 
			// buttonFindDB
			// 
			this.buttonFindDB.Location = new System.Drawing.Point(243, 159);
			this.buttonFindDB.Name = "buttonFindDB";
			this.buttonFindDB.Size = new System.Drawing.Size(231, 39);
			this.buttonFindDB.TabIndex = 11;
			this.buttonFindDB.Text = "Učitaj datoteku sa konfiguracijom ZalbeNex";
			this.buttonFindDB.UseVisualStyleBackColor = true;
			this.buttonFindDB.Click += new System.EventHandler(this.ButtonFindDBClick);
			// 
			// linkLabelInstructions
			// 
			this.linkLabelInstructions.Font = new System.Drawing.Font("Microsoft Sans Serif", 16F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(238)));
			this.linkLabelInstructions.Location = new System.Drawing.Point(9, 9);
			this.linkLabelInstructions.Name = "linkLabelInstructions";
			this.linkLabelInstructions.Size = new System.Drawing.Size(464, 45);
			this.linkLabelInstructions.TabIndex = 12;
			this.linkLabelInstructions.TabStop = true;
			this.linkLabelInstructions.Text = "UPUTE O KORIŠTENJU";
			this.linkLabelInstructions.LinkClicked += new System.Windows.Forms.LinkLabelLinkClickedEventHandler(this.LinkLabelInstructionsLinkClicked);
			// 
			// MainForm
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(487, 327);
			this.Controls.Add(this.linkLabelInstructions);
			this.Controls.Add(this.buttonFindDB);
			this.Controls.Add(this.labelDBuser);
			this.Controls.Add(this.labelDBinfo);
			this.Controls.Add(this.textBoxDBPass);
			this.Controls.Add(this.textBoxDBUser);
			this.Controls.Add(this.textBoxDBName);
			this.Controls.Add(this.textBoxDBHost);
			this.Controls.Add(this.richTextBoxOutput);
			this.Controls.Add(this.buttonProcess);
			this.Controls.Add(this.buttonInput);
			this.Controls.Add(this.labelInput);
			this.Controls.Add(this.richTextBoxInput);
			this.Name = "MainForm";
			this.Text = "BraveRia-OIB_insert";
			this.ResumeLayout(false);
			this.PerformLayout();
		}
		private System.Windows.Forms.LinkLabel linkLabelInstructions;
	}
}
