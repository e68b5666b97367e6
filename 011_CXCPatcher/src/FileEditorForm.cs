using System;
using System.IO;
using System.Windows.Forms;

namespace CXC_Patcher
{
	/// <summary>
	/// Edits one vkp patch: loads the file's text, and Save writes the edit back to that file.
	/// </summary>
	public class FileEditorForm : Form
	{
		private readonly string sFileName;
		internal TextBox tText = new TextBox { Multiline = true, ScrollBars = ScrollBars.Both, WordWrap = false, Dock = DockStyle.Fill };
		internal Button bSave = new Button { Text = "Save", Dock = DockStyle.Bottom };

		public FileEditorForm(string sFileName)
		{
			this.sFileName = sFileName;
			Text = Path.GetFileName(sFileName);
			ClientSize = new System.Drawing.Size(480, 360);
			tText.Text = File.ReadAllText(sFileName);
			bSave.Click += new EventHandler(bSave_Click);
			Controls.Add(tText);
			Controls.Add(bSave);
		}

		private void bSave_Click(object sender, EventArgs e)
		{
			File.WriteAllText(sFileName, tText.Text);
			Close();
		}
	}
}
