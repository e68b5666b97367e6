/*
 * Applies a list of VKP patch files to a CXC binary and writes the patched copy to a new file. A
 * menu list on the left shows one panel at a time. The VKP panel keeps rows of file name, byte
 * size and folder. The Patch panel names the input and output files and has a reverse option.
 * Pressing the patch button copies the rows into lviA and starts a worker thread, which loads the
 * whole input into memory, overwrites bytes line by line from each patch, and writes the buffer
 * out. Progress is drawn on two bars via Invoke.
 */
using System;
using System.IO;
using System.Text;
using System.Diagnostics;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using System.Threading;
using System.ComponentModel;
using CXC_Patcher.Properties;

namespace CXC_Patcher
{
	public class gForm : Form
	{
		/// <summary>
		/// Invoke targets for progress: the current 1-based line or patch number and the total.
		/// </summary>
		private delegate void DrawLines(int nLine, int nLines);
		private delegate void DrawPatches(int nPatch, int nPatches);
		private delegate void dPatc(ListView lvVKP);

		/// <summary>
		/// Once gForm_Load runs this refers to lvVKPList itself; before that it is a separate empty
		/// list.
		/// </summary>
		public static ListView sVKPlist = new ListView();

		/// <summary>
		/// Snapshot of the list rows that the worker thread reads in place of the live control; its
		/// length is also the overall progress total.
		/// </summary>
		private ListViewItem[] lviA;
		private IContainer components = null;
		private OpenFileDialog openFile;
		private SaveFileDialog saveFile;
		private ListView lvMenu;
		private ImageList iIcons;
		private Panel pPatch;
		private Label l3_1;
		private Panel pVKP;
		private GroupBox gVKPList;
		private ListView lvVKPList;
		private ColumnHeader cVKPName;
		private ColumnHeader cVKPSize;
		private ColumnHeader cVKPPath;
		private Label l2_1;
		private Button bVKP_Add;
		private Button bVKP_Clear;
		private Button bVKP_Edit;
		private Button bVKP_Remove;
		private Panel pOperations;
		private Label l4_1;
		private Panel pWelcome;
		private TextBox tChangelog;
		private Label l1_2;
		private Label l1_1;
		private GroupBox gChangelog;
		private Panel pDalnoNo;
		private ToolTip tDalnoNo;
		private ListView lvLog;
		private GroupBox gCXCInput;
		private Button bCXCInput;
		private Label l3_2;
		private TextBox tCXCInput;
		private Button bPatch;
		private ProgressBar pProgressAll;
		private ProgressBar pProgressPatch;
		private Label l3_5;
		private Label l3_3;
		private Button bCXCOutput;
		private TextBox tCXCOutput;
		private Label l3_4;
		private Label label1;
		private Label label2;
		private CheckBox cReverse;
		public gForm()
		{
			InitializeComponent();
			// Doublebuffering
			this.SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.DoubleBuffer, true);
		}
		private void gForm_Load(object sender, EventArgs e)
		{
			sVKPlist = lvVKPList;
			// Shrinks the window from the designer's 992x812 client area, where the panels sit
			// side by side, to fit one panel beside the menu.
			Size = new Size(660, 296);
			// Every panel except pDalnoNo is moved to the same spot and hidden. The menu then
			// shows one panel at a time there.
			foreach (Control control in this.Controls)
			{
				if (control.GetType() == typeof(Panel))
				{
					if (control.Name != "pDalnoNo")
					{
						control.Location = new Point(169, 23);
						control.Hide();
					}
					else
						control.Show();
				}
			}
			// Selecting the first item raises SelectedIndexChanged, which shows pWelcome.
			lvMenu.Items[0].Selected = true;
		}

		private void pDalnoNo_Click(object sender, EventArgs e) 
		{
			System.Diagnostics.Process.Start(@"http://www.dalnono.example");
		}

		/// <summary>
		/// A panel is shown when the selected item's text contains its name minus the leading 'p':
		/// "VKP List" shows pVKP and "Patch!" shows pPatch. No item matches pOperations, so it
		/// stays hidden. With nothing selected the visible panel is left as is.
		/// </summary>
		private void lvMenu_SelectedIndexChanged(object sender, EventArgs e)
		{
			foreach (Control control in this.Controls)
			{
				if (control.GetType() == typeof(Panel) && lvMenu.SelectedItems.Count != 0)
				{
					if (lvMenu.SelectedItems[0].Text.Contains(control.Name.TrimStart('p')))
						control.Show();
					else if (control.Name != "pDalnoNo")
					control.Hide();
				}
			}
		}
		/// <summary>
		/// Each chosen file becomes one row. Duplicates are not checked, so a file added twice is
		/// applied twice.
		/// </summary>
		private void bVKP_Add_Click(object sender, EventArgs e)
		{
			OpenFileDialogConfig(openFile, "Select patches to add to the list", "*.vkp", "Sony Calvalin Patch Files (*.vkp)|*.vkp", true);
			if (openFile.ShowDialog() == DialogResult.OK)
			{
				foreach (string file in openFile.FileNames)
				{
					FileInfo finfo = new FileInfo(file);
					string filename = "";
					string size = "";
					string path = "";

					filename = finfo.Name;
					// Only the folder is stored, without a trailing separator. Edit and Patch add
					// it back.
					path = finfo.FullName.Substring(0, finfo.FullName.LastIndexOfAny(new char[] {'\\', '/'}));
					long lsize = finfo.Length;
					size = lsize.ToString();

					string[] items = {
						filename,
						size,
						path
					};
					ListViewItem lvi = new ListViewItem(items);
					lvVKPList.Items.Add(lvi);
				}
			}
		}
		private void bVKP_Remove_Click(object sender, EventArgs e)
		{
			if (lvVKPList.Items.Count != 0 && lvVKPList.SelectedItems.Count != 0)
			{
				foreach (ListViewItem lvi in lvVKPList.SelectedItems)
					lvVKPList.Items.Remove(lvi);
			}
		}
		private void bVKP_Edit_Click(object sender, EventArgs e)
		{
			if(lvVKPList.Items.Count != 0 && lvVKPList.SelectedItems.Count == 1)
			{
				foreach (ListViewItem lvi in lvVKPList.SelectedItems)
				{
					FileEditorForm ed = new FileEditorForm(lvi.SubItems[2].Text + Path.DirectorySeparatorChar + lvi.SubItems[0].Text);
					ed.ShowDialog();
				}
			}
		}
		private void bVKP_Clear_Click(object sender, EventArgs e)
		{
			lvVKPList.Items.Clear();
		}

		/// <summary>
		/// openFile is shared with the Add button, so it is reconfigured for a single .cxc file
		/// each time.
		/// </summary>
		private void bCXCInput_Click(object sender, EventArgs e)
		{
			OpenFileDialogConfig(openFile, "Select CXC file to patch", "*.cxc", "Sony Calvalin CXC Files (*.cxc)|*.cxc", false);
			if (openFile.ShowDialog() == DialogResult.OK)
			{
				tCXCInput.Text = openFile.FileName;
			}
		}
		private void bCXCOutput_Click(object sender, EventArgs e)
		{
			if(saveFile.ShowDialog() == DialogResult.OK)
			{
				tCXCOutput.Text = saveFile.FileName;
			}
		}


		/// <summary>
		/// Deletes every occurrence of each given character; "+ 1A\r" with '+', '\r' and ' ' gives
		/// "1A".
		/// </summary>
		private string RemoveChars(string sString, char[] cChars)
		{
			foreach (char c in cChars)
			{
				sString = sString.Replace(c.ToString(), "");
			}
			return sString;
		}

		private void LogString(string sToLog)
		{
			lvLog.Items.Add(sToLog);
			lvLog.EnsureVisible(lvLog.Items.Count - 1);
		}

		/// <summary>
		/// Writes the embedded resource to validating.exe in the working directory and runs it
		/// hidden with the file name as its argument. It polls every 100 ms until exit, deletes the
		/// exe, then hands back the captured standard output through sResult.
		/// </summary>
		private void ValidateCXC(string sFileName, ref string sResult)
		{
			FileStream fs = new FileStream(@"validating.exe", FileMode.Create, FileAccess.Write);
			BinaryWriter bw = new BinaryWriter(fs);

			bw.Write(Resources.cxc);
			bw.Close();

			Process p = new Process();
			ProcessStartInfo pi = new ProcessStartInfo(@"validating.exe");

			pi.CreateNoWindow = true;
			pi.RedirectStandardOutput = true;
			pi.Arguments = sFileName;
			pi.UseShellExecute = false;

			p.StartInfo = pi;
			p.Start();

			while (!p.HasExited)
				Thread.Sleep(100);

			File.Delete(@"validating.exe");

			sResult = p.StandardOutput.ReadToEnd();
		}

		/// <summary>
		/// Sets the passed dialog, which shadows the field of the same name.
		/// </summary>
		private void OpenFileDialogConfig(OpenFileDialog openFile, string sTitle, string sDefaultExt, string sFilter, bool bMultiSelect)
		{
			openFile.Title = sTitle;
			openFile.DefaultExt = sDefaultExt;
			openFile.Filter = sFilter;
			openFile.Multiselect = bMultiSelect;
		}

		/// <summary>
		/// Runs on the worker thread. If the input file is missing nothing is written. The output
		/// file is created before any patch is read.
		/// </summary>
		private void vPatch(ListViewItem[] lvVKPs)
		{
			//Patch!
			if (File.Exists(tCXCInput.Text))
			{
				FileStream fsCXC = new FileStream(tCXCInput.Text, FileMode.Open, FileAccess.Read);
				BinaryReader brCXC = new BinaryReader(fsCXC);
				
				// The whole input is held in memory and patched in place; the int cast caps it
				// below 2 GB.
				byte[] bCXC = new byte[fsCXC.Length];
				
				int i = 0;
				
				brCXC.Read(bCXC, 0, (int)fsCXC.Length);
				brCXC.Close();
				fsCXC.Close();

				FileStream fsCXCout = new FileStream(tCXCOutput.Text, FileMode.Create, FileAccess.Write);
				BinaryWriter bwCXCout = new BinaryWriter(fsCXCout);

				//Patch read->write
				foreach (ListViewItem item in lvVKPs)
				{
					DrawPatches pPatch;

					// Counted before the existence check, so a missing patch file is skipped but
					// still advances the overall count.
					i++;
					string sPath = item.SubItems[2].Text + Path.DirectorySeparatorChar + item.SubItems[0].Text;

					if (File.Exists(sPath))
					{
						if (pProgressAll.InvokeRequired)
						{
							pPatch = new DrawPatches(DrawProgressAllText);
							object[] vals = { i, this.lviA.Length };

							Invoke(pPatch, vals);
						}

						StreamReader sr = new StreamReader(sPath);

						// iDif is the running address offset, reset to zero for each patch file.
						int iDif = 0;
						int iDifLine = 0;

						string sVKP;
						string[] sVKPs;

						sVKP = sr.ReadToEnd();

						// Splitting on '\n' leaves '\r' at the end of CRLF lines; RemoveChars
						// strips it later.
						sVKPs = sVKP.Split('\n');
						
						sr.Close();

						//Read lines
						foreach (string sVKPLine in sVKPs)
						{
							iDifLine++;
							DrawLines pLines;

							if (pProgressPatch.InvokeRequired)
							{
								pLines = new DrawLines(DrawProgressPatchText);
								object[] va = { iDifLine, sVKPs.Length };
								Invoke(pLines, va);
								Application.DoEvents();
							}

							if (!sVKPLine.StartsWith(";")) //Add or remove difference, line does not start with ';'
							{
								if (sVKPLine.StartsWith("+") || sVKPLine.StartsWith("-"))
								{
									// Offset lines are hex: "+1000" adds 0x1000 to every later
									// address in this file and "-200" subtracts 0x200.
									if (sVKPLine.StartsWith("+"))
										iDif += Int32.Parse(RemoveChars(sVKPLine, new char[] {'+', '\n', '\r', '\t', ' '}), NumberStyles.AllowHexSpecifier);
									else
										iDif -= Int32.Parse(RemoveChars(sVKPLine, new char[] {'-', '\n', '\r', '\t', ' '}), NumberStyles.AllowHexSpecifier);
								}
								else
								{
									// Lines of two characters or fewer, such as a bare "\r", are
									// treated as blank; so are "#" directives and lines with fewer
									// than three fields.
									string[] sFields = sVKPLine.Split(new char[] {' ', '\t'}, StringSplitOptions.RemoveEmptyEntries);
									if (sVKPLine.Length > 2 && !sVKPLine.StartsWith("#") && sFields.Length > 2) // it's no empty string -> vkp line
									{
										//Do patch!
										int i2 = 0;
										// Text before the first ':' is the hex address. For
										// example, "1F0: AABB CCDD" with iDif 0x10 writes CC at
										// 0x200 and DD at 0x201.
										string sHexAdrr = sVKPLine.Split(':')[0];
										// The line is split on spaces and tabs: field 0 is
										// "address:", field 1 the old bytes, field 2 the new
										// bytes. A normal patch writes field 2; a reverse patch
										// writes field 1, putting back the original bytes.
										string sHex = RemoveChars(sFields[2], new char[] {'\n', '\r', '\t', ' '});
										if (cReverse.Checked)
											sHex = RemoveChars(sFields[1], new char[] {'\n', '\r', '\t', ' '});
										// Drops a trailing comment stuck to the field, so "CCDD;x"
										// becomes "CCDD".
										if (sHex.Contains(";"))
											sHex = sHex.Substring(0, sHex.IndexOf(";"));
										char[] cHex = sHex.ToCharArray();

										for (int i1 = 0; i1 < cHex.Length; i1++)
										{
											// Each even index starts a two-digit byte; i2 counts
											// the bytes written so far.
											if (i1 % 2 == 0)
											{
												bCXC[Int32.Parse(sHexAdrr, NumberStyles.AllowHexSpecifier) + iDif + i2] = Byte.Parse(sHex.Substring(i1, 2), NumberStyles.AllowHexSpecifier);
												i2++;
											}
										}
									}
								}
							}
						}
					}
				}

				// Bytes not named by any patch line keep their input values.
				bwCXCout.Write(bCXC, 0, bCXC.Length);
				bwCXCout.Close();
				fsCXCout.Close();
			}
		}
		
		/// <summary>
		/// Thread entry point; passes the snapshot taken in bPatch_Click.
		/// </summary>
		private void tPatch()
		{
			vPatch(lviA);
		}


		private void DrawProgressPatchText(int nLine, int nLines)
		{
			pProgressPatch.Maximum = nLines;
			pProgressPatch.Value = nLine;

			double nPercent = ((double)nLine / (double)nLines) * 100;

			using (Graphics g = pProgressPatch.CreateGraphics())
			using (Font font = new Font("Tahoma", 8.25f, FontStyle.Regular))
			{
				g.DrawString("Processing line: " + nLine.ToString() + " / " + nLines.ToString(), font, Brushes.Black, new PointF(1, (pProgressPatch.Height / 2) - 7));
				g.DrawString(Math.Round(nPercent, 1).ToString() + "%", font, Brushes.Black, new PointF(pProgressPatch.Width - 37, (pProgressPatch.Height / 2) - 7));
			}
		} 

		private void DrawProgressAllText(int nPatch, int nPatches)
		{
			pProgressAll.Maximum = nPatches;
			pProgressAll.Value = nPatch;

			double nPercent = ((double)nPatch / (double)nPatches) * 100;
			string sProcessingText = "Processing patch: ";
			// Only the last patch reaches exactly 100, e.g. 3 of 3, which switches the label to
			// "Done processing".
			if (nPercent == 100)
				sProcessingText = "Done processing ";

			using (Graphics g = pProgressAll.CreateGraphics())
			using (Font font = new Font("Tahoma", 8.25f, FontStyle.Regular))
			{
				g.DrawString(sProcessingText +  nPatch.ToString() + " / " + nPatches.ToString(), font, Brushes.Black, new PointF(1, (pProgressAll.Height / 2) - 7));
				g.DrawString(Math.Round(nPercent, 1).ToString() + "%", font, Brushes.Black, new PointF(pProgressAll.Width - 37, (pProgressAll.Height / 2) - 7));
			}
		}
		/// <summary>
		/// The snapshot must be taken here on the UI thread before the worker starts, because the
		/// worker uses only lviA.
		/// </summary>
		private void bPatch_Click(object sender, EventArgs e)
		{
			lviA = new ListViewItem[lvVKPList.Items.Count];
			lvVKPList.Items.CopyTo(lviA, 0);
			Thread thPatch = new Thread(new ThreadStart(tPatch));
			thPatch.Start();
		}

		protected override void Dispose(bool disposing) 
		{
			if (disposing && (components != null))
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		/// <summary>
		/// The designer places the panels apart on a large client area; gForm_Load later stacks
		/// them and shrinks the window. The menu items' StateImageIndex values 0, 1 and 7 pick the
		/// welcome, vkp and patch icons from iIcons.
		/// </summary>
		private void InitializeComponent() 
		{
			this.components = new System.ComponentModel.Container();
			System.Windows.Forms.ListViewItem listViewItem1 = new System.Windows.Forms.ListViewItem("Welcome");
			System.Windows.Forms.ListViewItem listViewItem2 = new System.Windows.Forms.ListViewItem("VKP List");
			System.Windows.Forms.ListViewItem listViewItem3 = new System.Windows.Forms.ListViewItem("Patch!");
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(gForm));
			this.openFile = new System.Windows.Forms.OpenFileDialog();
			this.saveFile = new System.Windows.Forms.SaveFileDialog();
			this.lvMenu = new System.Windows.Forms.ListView();
			this.iIcons = new System.Windows.Forms.ImageList(this.components);
			this.pPatch = new System.Windows.Forms.Panel();
			this.cReverse = new System.Windows.Forms.CheckBox();
			this.l3_4 = new System.Windows.Forms.Label();
			this.pProgressPatch = new System.Windows.Forms.ProgressBar();
			this.l3_5 = new System.Windows.Forms.Label();
			this.pProgressAll = new System.Windows.Forms.ProgressBar();
			this.bPatch = new System.Windows.Forms.Button();
			this.gCXCInput = new System.Windows.Forms.GroupBox();
			this.l3_3 = new System.Windows.Forms.Label();
			this.bCXCOutput = new System.Windows.Forms.Button();
			this.tCXCOutput = new System.Windows.Forms.TextBox();
			this.bCXCInput = new System.Windows.Forms.Button();
			this.l3_2 = new System.Windows.Forms.Label();
			this.tCXCInput = new System.Windows.Forms.TextBox();
			this.l3_1 = new System.Windows.Forms.Label();
			this.pVKP = new System.Windows.Forms.Panel();
			this.bVKP_Clear = new System.Windows.Forms.Button();
			this.bVKP_Edit = new System.Windows.Forms.Button();
			this.bVKP_Remove = new System.Windows.Forms.Button();
			this.bVKP_Add = new System.Windows.Forms.Button();
			this.gVKPList = new System.Windows.Forms.GroupBox();
			this.lvVKPList = new System.Windows.Forms.ListView();
			this.cVKPName = new System.Windows.Forms.ColumnHeader();
			this.cVKPSize = new System.Windows.Forms.ColumnHeader();
			this.cVKPPath = new System.Windows.Forms.ColumnHeader();
			this.l2_1 = new System.Windows.Forms.Label();
			this.pOperations = new System.Windows.Forms.Panel();
			this.lvLog = new System.Windows.Forms.ListView();
			this.l4_1 = new System.Windows.Forms.Label();
			this.pWelcome = new System.Windows.Forms.Panel();
			this.gChangelog = new System.Windows.Forms.GroupBox();
			this.tChangelog = new System.Windows.Forms.TextBox();
			this.l1_2 = new System.Windows.Forms.Label();
			this.l1_1 = new System.Windows.Forms.Label();
			this.pDalnoNo = new System.Windows.Forms.Panel();
			this.tDalnoNo = new System.Windows.Forms.ToolTip(this.components);
			this.label1 = new System.Windows.Forms.Label();
			this.label2 = new System.Windows.Forms.Label();
			this.pPatch.SuspendLayout();
			this.gCXCInput.SuspendLayout();
			this.pVKP.SuspendLayout();
			this.gVKPList.SuspendLayout();
			this.pOperations.SuspendLayout();
			this.pWelcome.SuspendLayout();
			this.gChangelog.SuspendLayout();
			this.SuspendLayout();
			// 
			// openFile
			// 
			this.openFile.Filter = "vkp|*.vkp";
			// 
			// saveFile
			// 
			this.saveFile.DefaultExt = "cxc";
			this.saveFile.FileName = "phone_app";
			this.saveFile.Filter = "Sony Ericcson CXC File (*.cxc)|*.cxc";
			this.saveFile.Title = "Save patched CXC as...";
			// 
			// lvMenu
			// 
			listViewItem1.StateImageIndex = 0;
			listViewItem2.Checked = true;
			listViewItem2.StateImageIndex = 1;
			listViewItem3.Checked = true;
			listViewItem3.StateImageIndex = 7;
			this.lvMenu.Items.AddRange(new System.Windows.Forms.ListViewItem[] {
            listViewItem1,
            listViewItem2,
            listViewItem3});
			this.lvMenu.Location = new System.Drawing.Point(12, 23);
			this.lvMenu.MultiSelect = false;
			this.lvMenu.Name = "lvMenu";
			this.lvMenu.Size = new System.Drawing.Size(152, 195);
			this.lvMenu.StateImageList = this.iIcons;
			this.lvMenu.TabIndex = 5;
			this.lvMenu.UseCompatibleStateImageBehavior = false;
			this.lvMenu.View = System.Windows.Forms.View.List;
			this.lvMenu.SelectedIndexChanged += new System.EventHandler(this.lvMenu_SelectedIndexChanged);
			// 
			// iIcons
			// 
			this.iIcons.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("iIcons.ImageStream")));
			this.iIcons.TransparentColor = System.Drawing.Color.Transparent;
			this.iIcons.Images.SetKeyName(0, "welcome.png");
			this.iIcons.Images.SetKeyName(1, "vkp.png");
			this.iIcons.Images.SetKeyName(2, "vkp_add.png");
			this.iIcons.Images.SetKeyName(3, "vkp_clear.png");
			this.iIcons.Images.SetKeyName(4, "vkp_delete.png");
			this.iIcons.Images.SetKeyName(5, "vkp_edit.png");
			this.iIcons.Images.SetKeyName(6, "cxc.png");
			this.iIcons.Images.SetKeyName(7, "patch.png");
			// 
			// pPatch
			// 
			this.pPatch.BackColor = System.Drawing.Color.Transparent;
			this.pPatch.Controls.Add(this.cReverse);
			this.pPatch.Controls.Add(this.l3_4);
			this.pPatch.Controls.Add(this.pProgressPatch);
			this.pPatch.Controls.Add(this.l3_5);
			this.pPatch.Controls.Add(this.pProgressAll);
			this.pPatch.Controls.Add(this.bPatch);
			this.pPatch.Controls.Add(this.gCXCInput);
			this.pPatch.Controls.Add(this.l3_1);
			this.pPatch.Location = new System.Drawing.Point(506, 293);
			this.pPatch.Name = "pPatch";
			this.pPatch.Size = new System.Drawing.Size(477, 242);
			this.pPatch.TabIndex = 6;
			this.pPatch.Visible = false;
			// 
			// l3_4
			// 
			this.l3_4.AutoSize = true;
			this.l3_4.Font = new System.Drawing.Font("Microsoft Sans Serif", 11.25F);
			this.l3_4.ForeColor = System.Drawing.SystemColors.AppWorkspace;
			this.l3_4.Location = new System.Drawing.Point(3, 140);
			this.l3_4.Name = "l3_4";
			this.l3_4.Size = new System.Drawing.Size(127, 18);
			this.l3_4.TabIndex = 14;
			this.l3_4.Text = "Processing patch:";
			// 
			// pProgressPatch
			// 
			this.pProgressPatch.Location = new System.Drawing.Point(6, 161);
			this.pProgressPatch.Name = "pProgressPatch";
			this.pProgressPatch.Size = new System.Drawing.Size(464, 22);
			this.pProgressPatch.TabIndex = 13;
			// 
			// l3_5
			// 
			this.l3_5.AutoSize = true;
			this.l3_5.Font = new System.Drawing.Font("Microsoft Sans Serif", 11.25F);
			this.l3_5.ForeColor = System.Drawing.SystemColors.AppWorkspace;
			this.l3_5.Location = new System.Drawing.Point(180, 186);
			this.l3_5.Name = "l3_5";
			this.l3_5.Size = new System.Drawing.Size(117, 18);
			this.l3_5.TabIndex = 12;
			this.l3_5.Text = "Overall progress";
			// 
			// pProgressAll
			// 
			this.pProgressAll.Location = new System.Drawing.Point(6, 210);
			this.pProgressAll.Maximum = 30;
			this.pProgressAll.Name = "pProgressAll";
			this.pProgressAll.Size = new System.Drawing.Size(464, 22);
			this.pProgressAll.TabIndex = 11;
			// 
			// bPatch
			// 
			this.bPatch.Image = Icons.vkp_patch;
			this.bPatch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.bPatch.Location = new System.Drawing.Point(189, 105);
			this.bPatch.Name = "bPatch";
			this.bPatch.Size = new System.Drawing.Size(98, 23);
			this.bPatch.TabIndex = 8;
			this.bPatch.Text = "Patch VKP list";
			this.bPatch.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.tDalnoNo.SetToolTip(this.bPatch, "Proccesses vkp list and patches cxc");
			this.bPatch.UseVisualStyleBackColor = true;
			this.bPatch.Click += new System.EventHandler(this.bPatch_Click);
			// 
			// gCXCInput
			// 
			this.gCXCInput.BackColor = System.Drawing.Color.Transparent;
			this.gCXCInput.Controls.Add(this.l3_3);
			this.gCXCInput.Controls.Add(this.bCXCOutput);
			this.gCXCInput.Controls.Add(this.tCXCOutput);
			this.gCXCInput.Controls.Add(this.bCXCInput);
			this.gCXCInput.Controls.Add(this.l3_2);
			this.gCXCInput.Controls.Add(this.tCXCInput);
			this.gCXCInput.Location = new System.Drawing.Point(6, 24);
			this.gCXCInput.Name = "gCXCInput";
			this.gCXCInput.Size = new System.Drawing.Size(464, 75);
			this.gCXCInput.TabIndex = 7;
			this.gCXCInput.TabStop = false;
			this.gCXCInput.Text = "CXC Files";
			// 
			// l3_3
			// 
			this.l3_3.AutoSize = true;
			this.l3_3.BackColor = System.Drawing.Color.Transparent;
			this.l3_3.Location = new System.Drawing.Point(0, 48);
			this.l3_3.Name = "l3_3";
			this.l3_3.Size = new System.Drawing.Size(39, 13);
			this.l3_3.TabIndex = 10;
			this.l3_3.Text = "Output";
			// 
			// bCXCOutput
			// 
			this.bCXCOutput.Image = Icons.browse;
			this.bCXCOutput.Location = new System.Drawing.Point(408, 43);
			this.bCXCOutput.Name = "bCXCOutput";
			this.bCXCOutput.Size = new System.Drawing.Size(50, 23);
			this.bCXCOutput.TabIndex = 9;
			this.tDalnoNo.SetToolTip(this.bCXCOutput, "Browse..");
			this.bCXCOutput.UseVisualStyleBackColor = true;
			this.bCXCOutput.Click += new System.EventHandler(this.bCXCOutput_Click);
			// 
			// tCXCOutput
			// 
			this.tCXCOutput.Location = new System.Drawing.Point(41, 46);
			this.tCXCOutput.Name = "tCXCOutput";
			this.tCXCOutput.Size = new System.Drawing.Size(361, 20);
			this.tCXCOutput.TabIndex = 8;
			// 
			// bCXCInput
			// 
			this.bCXCInput.Image = Icons.browse;
			this.bCXCInput.Location = new System.Drawing.Point(408, 17);
			this.bCXCInput.Name = "bCXCInput";
			this.bCXCInput.Size = new System.Drawing.Size(50, 23);
			this.bCXCInput.TabIndex = 7;
			this.tDalnoNo.SetToolTip(this.bCXCInput, "Browse..");
			this.bCXCInput.UseVisualStyleBackColor = true;
			this.bCXCInput.Click += new System.EventHandler(this.bCXCInput_Click);
			// 
			// l3_2
			// 
			this.l3_2.AutoSize = true;
			this.l3_2.Location = new System.Drawing.Point(0, 22);
			this.l3_2.Name = "l3_2";
			this.l3_2.Size = new System.Drawing.Size(31, 13);
			this.l3_2.TabIndex = 6;
			this.l3_2.Text = "Input";
			// 
			// tCXCInput
			// 
			this.tCXCInput.Location = new System.Drawing.Point(41, 19);
			this.tCXCInput.Name = "tCXCInput";
			this.tCXCInput.Size = new System.Drawing.Size(361, 20);
			this.tCXCInput.TabIndex = 5;
			// 
			// l3_1
			// 
			this.l3_1.AutoSize = true;
			this.l3_1.Font = new System.Drawing.Font("Microsoft Sans Serif", 11.25F);
			this.l3_1.ForeColor = System.Drawing.SystemColors.Control;
			this.l3_1.Location = new System.Drawing.Point(3, 0);
			this.l3_1.Name = "l3_1";
			this.l3_1.Size = new System.Drawing.Size(46, 18);
			this.l3_1.TabIndex = 5;
			this.l3_1.Text = "Patch";
			// 
			// pVKP
			// 
			this.pVKP.BackColor = System.Drawing.Color.Transparent;
			this.pVKP.Controls.Add(this.bVKP_Clear);
			this.pVKP.Controls.Add(this.bVKP_Edit);
			this.pVKP.Controls.Add(this.bVKP_Remove);
			this.pVKP.Controls.Add(this.bVKP_Add);
			this.pVKP.Controls.Add(this.gVKPList);
			this.pVKP.Controls.Add(this.l2_1);
			this.pVKP.Location = new System.Drawing.Point(23, 293);
			this.pVKP.Name = "pVKP";
			this.pVKP.Size = new System.Drawing.Size(477, 242);
			this.pVKP.TabIndex = 7;
			this.pVKP.Visible = false;
			// 
			// bVKP_Clear
			// 
			this.bVKP_Clear.Image = Icons.vkp_clear;
			this.bVKP_Clear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.bVKP_Clear.Location = new System.Drawing.Point(365, 24);
			this.bVKP_Clear.Name = "bVKP_Clear";
			this.bVKP_Clear.Size = new System.Drawing.Size(73, 23);
			this.bVKP_Clear.TabIndex = 12;
			this.bVKP_Clear.Text = "Clear list";
			this.bVKP_Clear.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.tDalnoNo.SetToolTip(this.bVKP_Clear, "Remove all vkp patches from the list");
			this.bVKP_Clear.UseVisualStyleBackColor = true;
			this.bVKP_Clear.Click += new System.EventHandler(this.bVKP_Clear_Click);
			// 
			// bVKP_Edit
			// 
			this.bVKP_Edit.Image = Icons.vkp_edit;
			this.bVKP_Edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.bVKP_Edit.Location = new System.Drawing.Point(247, 24);
			this.bVKP_Edit.Name = "bVKP_Edit";
			this.bVKP_Edit.Size = new System.Drawing.Size(52, 23);
			this.bVKP_Edit.TabIndex = 11;
			this.bVKP_Edit.Text = "Edit";
			this.bVKP_Edit.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.tDalnoNo.SetToolTip(this.bVKP_Edit, "Edit the selected vkp patch (maximum 1 selected!)");
			this.bVKP_Edit.UseVisualStyleBackColor = true;
			this.bVKP_Edit.Click += new System.EventHandler(this.bVKP_Edit_Click);
			// 
			// bVKP_Remove
			// 
			this.bVKP_Remove.Image = Icons.vkp_delete;
			this.bVKP_Remove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.bVKP_Remove.Location = new System.Drawing.Point(170, 24);
			this.bVKP_Remove.Name = "bVKP_Remove";
			this.bVKP_Remove.Size = new System.Drawing.Size(71, 23);
			this.bVKP_Remove.TabIndex = 10;
			this.bVKP_Remove.Text = "Remove";
			this.bVKP_Remove.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.tDalnoNo.SetToolTip(this.bVKP_Remove, "Remove selected vkp patch(es) from the list");
			this.bVKP_Remove.UseVisualStyleBackColor = true;
			this.bVKP_Remove.Click += new System.EventHandler(this.bVKP_Remove_Click);
			// 
			// bVKP_Add
			// 
			this.bVKP_Add.Image = Icons.vkp_add;
			this.bVKP_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.bVKP_Add.Location = new System.Drawing.Point(112, 24);
			this.bVKP_Add.Name = "bVKP_Add";
			this.bVKP_Add.Size = new System.Drawing.Size(52, 23);
			this.bVKP_Add.TabIndex = 9;
			this.bVKP_Add.Text = "Add";
			this.bVKP_Add.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.tDalnoNo.SetToolTip(this.bVKP_Add, "Add vkp patch");
			this.bVKP_Add.UseVisualStyleBackColor = true;
			this.bVKP_Add.Click += new System.EventHandler(this.bVKP_Add_Click);
			// 
			// gVKPList
			// 
			this.gVKPList.Controls.Add(this.lvVKPList);
			this.gVKPList.Location = new System.Drawing.Point(6, 46);
			this.gVKPList.Name = "gVKPList";
			this.gVKPList.Size = new System.Drawing.Size(468, 189);
			this.gVKPList.TabIndex = 8;
			this.gVKPList.TabStop = false;
			this.gVKPList.Text = "List to be processed";
			// 
			// lvVKPList
			// 
			this.lvVKPList.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.cVKPName,
            this.cVKPSize,
            this.cVKPPath});
			this.lvVKPList.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lvVKPList.FullRowSelect = true;
			this.lvVKPList.Location = new System.Drawing.Point(3, 16);
			this.lvVKPList.Name = "lvVKPList";
			this.lvVKPList.Size = new System.Drawing.Size(462, 170);
			this.lvVKPList.TabIndex = 7;
			this.lvVKPList.UseCompatibleStateImageBehavior = false;
			this.lvVKPList.View = System.Windows.Forms.View.Details;
			// 
			// cVKPName
			// 
			this.cVKPName.Text = "Name";
			this.cVKPName.Width = 84;
			// 
			// cVKPSize
			// 
			this.cVKPSize.Text = "Size";
			this.cVKPSize.Width = 65;
			// 
			// cVKPPath
			// 
			this.cVKPPath.Text = "Path";
			this.cVKPPath.Width = 308;
			// 
			// l2_1
			// 
			this.l2_1.AutoSize = true;
			this.l2_1.Font = new System.Drawing.Font("Microsoft Sans Serif", 11.25F);
			this.l2_1.ForeColor = System.Drawing.SystemColors.Control;
			this.l2_1.Location = new System.Drawing.Point(3, 0);
			this.l2_1.Name = "l2_1";
			this.l2_1.Size = new System.Drawing.Size(64, 18);
			this.l2_1.TabIndex = 6;
			this.l2_1.Text = "VKP List";
			// 
			// pOperations
			// 
			this.pOperations.BackColor = System.Drawing.Color.Transparent;
			this.pOperations.Controls.Add(this.lvLog);
			this.pOperations.Controls.Add(this.l4_1);
			this.pOperations.Location = new System.Drawing.Point(23, 541);
			this.pOperations.Name = "pOperations";
			this.pOperations.Size = new System.Drawing.Size(477, 242);
			this.pOperations.TabIndex = 8;
			this.pOperations.Visible = false;
			// 
			// lvLog
			// 
			this.lvLog.Dock = System.Windows.Forms.DockStyle.Bottom;
			this.lvLog.Location = new System.Drawing.Point(0, 21);
			this.lvLog.Name = "lvLog";
			this.lvLog.Size = new System.Drawing.Size(477, 221);
			this.lvLog.TabIndex = 4;
			this.lvLog.UseCompatibleStateImageBehavior = false;
			this.lvLog.View = System.Windows.Forms.View.Details;
			// 
			// l4_1
			// 
			this.l4_1.AutoSize = true;
			this.l4_1.Font = new System.Drawing.Font("Microsoft Sans Serif", 11.25F);
			this.l4_1.ForeColor = System.Drawing.SystemColors.Control;
			this.l4_1.Location = new System.Drawing.Point(3, 0);
			this.l4_1.Name = "l4_1";
			this.l4_1.Size = new System.Drawing.Size(37, 18);
			this.l4_1.TabIndex = 6;
			this.l4_1.Text = "Log ";
			// 
			// pWelcome
			// 
			this.pWelcome.BackColor = System.Drawing.Color.Transparent;
			this.pWelcome.Controls.Add(this.gChangelog);
			this.pWelcome.Controls.Add(this.l1_2);
			this.pWelcome.Controls.Add(this.l1_1);
			this.pWelcome.Location = new System.Drawing.Point(506, 541);
			this.pWelcome.Name = "pWelcome";
			this.pWelcome.Size = new System.Drawing.Size(477, 242);
			this.pWelcome.TabIndex = 9;
			this.pWelcome.Visible = false;
			// 
			// gChangelog
			// 
			this.gChangelog.BackColor = System.Drawing.Color.Transparent;
			this.gChangelog.Controls.Add(this.tChangelog);
			this.gChangelog.Location = new System.Drawing.Point(9, 45);
			this.gChangelog.Name = "gChangelog";
			this.gChangelog.Size = new System.Drawing.Size(458, 185);
			this.gChangelog.TabIndex = 9;
			this.gChangelog.TabStop = false;
			this.gChangelog.Text = "Changelog";
			// 
			// tChangelog
			// 
			this.tChangelog.BackColor = System.Drawing.Color.White;
			this.tChangelog.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.tChangelog.Dock = System.Windows.Forms.DockStyle.Fill;
			this.tChangelog.Font = new System.Drawing.Font("Tahoma", 8.25F);
			this.tChangelog.ForeColor = System.Drawing.SystemColors.InactiveCaptionText;
			this.tChangelog.Location = new System.Drawing.Point(3, 16);
			this.tChangelog.Multiline = true;
			this.tChangelog.Name = "tChangelog";
			this.tChangelog.ReadOnly = true;
			this.tChangelog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
			this.tChangelog.Size = new System.Drawing.Size(452, 166);
			this.tChangelog.TabIndex = 8;
			this.tChangelog.Text = resources.GetString("tChangelog.Text");
			this.tChangelog.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
			// 
			// l1_2
			// 
			this.l1_2.AutoSize = true;
			this.l1_2.Font = new System.Drawing.Font("Microsoft Sans Serif", 11.25F);
			this.l1_2.ForeColor = System.Drawing.SystemColors.AppWorkspace;
			this.l1_2.Location = new System.Drawing.Point(110, 24);
			this.l1_2.Name = "l1_2";
			this.l1_2.Size = new System.Drawing.Size(256, 18);
			this.l1_2.TabIndex = 7;
			this.l1_2.Text = "Welcome to DalnoNo CXC Patcher!";
			// 
			// l1_1
			// 
			this.l1_1.AutoSize = true;
			this.l1_1.Font = new System.Drawing.Font("Microsoft Sans Serif", 11.25F);
			this.l1_1.ForeColor = System.Drawing.SystemColors.Control;
			this.l1_1.Location = new System.Drawing.Point(3, 0);
			this.l1_1.Name = "l1_1";
			this.l1_1.Size = new System.Drawing.Size(75, 18);
			this.l1_1.TabIndex = 6;
			this.l1_1.Text = "Welcome!";
			// 
			// pDalnoNo
			// 
			this.pDalnoNo.BackColor = System.Drawing.Color.Transparent;
			this.pDalnoNo.Cursor = System.Windows.Forms.Cursors.Hand;
			this.pDalnoNo.Location = new System.Drawing.Point(12, 222);
			this.pDalnoNo.Name = "pDalnoNo";
			this.pDalnoNo.Size = new System.Drawing.Size(152, 35);
			this.pDalnoNo.TabIndex = 10;
			this.tDalnoNo.SetToolTip(this.pDalnoNo, "Visit DalnoNo homepage");
			this.pDalnoNo.Click += new System.EventHandler(this.pDalnoNo_Click);
			// 
			// tDalnoNo
			// 
			this.tDalnoNo.BackColor = System.Drawing.SystemColors.ButtonFace;
			this.tDalnoNo.ForeColor = System.Drawing.Color.DimGray;
			// 
			// label1
			// 
			this.label1.AutoSize = true;
			this.label1.BackColor = System.Drawing.Color.Transparent;
			this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
			this.label1.ForeColor = System.Drawing.SystemColors.Control;
			this.label1.Location = new System.Drawing.Point(583, 9);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(68, 15);
			this.label1.TabIndex = 11;
			this.label1.Text = "© Bratebex";
			// 
			// label2
			// 
			this.label2.AutoSize = true;
			this.label2.BackColor = System.Drawing.Color.Transparent;
			this.label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.label2.ForeColor = System.Drawing.SystemColors.Control;
			this.label2.Location = new System.Drawing.Point(560, 24);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(91, 13);
			this.label2.TabIndex = 12;
			this.label2.Text = "2009.09.22 - v0.3";
			// 
			// cReverse
			// 
			this.cReverse.AutoSize = true;
			this.cReverse.ForeColor = System.Drawing.Color.DarkCyan;
			this.cReverse.Location = new System.Drawing.Point(76, 109);
			this.cReverse.Name = "cReverse";
			this.cReverse.Size = new System.Drawing.Size(107, 17);
			this.cReverse.TabIndex = 15;
			this.cReverse.Text = "Reverse patches";
			this.tDalnoNo.SetToolTip(this.cReverse, "Remove all patches in the vkp list from the cxc");
			this.cReverse.UseVisualStyleBackColor = true;
			// 
			// gForm
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackgroundImage = global::CXC_Patcher.Properties.Resources.EMSkin_X;
			this.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None;
			this.ClientSize = new System.Drawing.Size(992, 812);
			this.Controls.Add(this.label2);
			this.Controls.Add(this.label1);
			this.Controls.Add(this.pDalnoNo);
			this.Controls.Add(this.pWelcome);
			this.Controls.Add(this.pOperations);
			this.Controls.Add(this.pVKP);
			this.Controls.Add(this.pPatch);
			this.Controls.Add(this.lvMenu);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MaximizeBox = false;
			this.Name = "gForm";
			this.Text = "CXC Patcher";
			this.Load += new System.EventHandler(this.gForm_Load);
			this.pPatch.ResumeLayout(false);
			this.pPatch.PerformLayout();
			this.gCXCInput.ResumeLayout(false);
			this.gCXCInput.PerformLayout();
			this.pVKP.ResumeLayout(false);
			this.pVKP.PerformLayout();
			this.gVKPList.ResumeLayout(false);
			this.pOperations.ResumeLayout(false);
			this.pOperations.PerformLayout();
			this.pWelcome.ResumeLayout(false);
			this.pWelcome.PerformLayout();
			this.gChangelog.ResumeLayout(false);
			this.gChangelog.PerformLayout();
			this.ResumeLayout(false);
			this.PerformLayout();

		}
	}
}
