/*
 * A Windows Forms editor for environment variables stored in the registry: the system Path under
 * HKLM Session Manager\Environment, and the user PATH, CLASSPATH and other values under HKCU
 * Environment. The path-like variables are split on ';' into list rows. The add, modify and delete
 * handlers rebuild a joined string, write it with RegistryKey.SetValue, and then broadcast
 * WM_SETTINGCHANGE so other programs reread the environment. The form receives that broadcast as
 * well, and WndProc reloads whichever list the shared editCurrent field names, so a handler must
 * set editCurrent before writing if its own view is to refresh. On load, the current values are
 * appended to a backup text file and shown on the Backup tab.
 */
using System;
using System.Drawing;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;
using Microsoft.Win32;
using System.IO;
using System.Diagnostics;
using System.Runtime.InteropServices;



namespace PathProgram
{
	public class PathGui : System.Windows.Forms.Form
	{
		#region Variables

		/// <summary>
		/// Pieces of the user PATH from the last getPath call. Empty pieces are kept here but left
		/// out of pathBox, so indexes here and in the list can differ.
		/// </summary>
		private String [] splitted;
		private System.Windows.Forms.StatusBar statusBar1;
		private System.Windows.Forms.StatusBarPanel statusBarPanel1;
		private System.Windows.Forms.GroupBox groupBox1;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.TabControl tabControl1;
		private System.Windows.Forms.ListBox pathBox;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.TextBox textBoxNewPath;
		private System.Windows.Forms.ListBox classPath;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.Button addPathBut;
		private System.Windows.Forms.TextBox modifySelTxt;
		private System.Windows.Forms.TextBox classPathTxt;
		private System.Windows.Forms.Button addClassPathBut;
		/// <summary>
		/// Pieces of CLASSPATH from the last getClassPath call, empty ones included. It stays null
		/// until that call succeeds, and setClassPath and writeEntriesTofile read it.
		/// </summary>
		private String [] splittedClass;
		/// <summary>
		/// Values of the HKCU Environment entries, in the order getVariables found them.
		/// getVariables appends to it and never clears it; writeEntriesTofile reads it for the
		/// backup.
		/// </summary>
		private System.Collections.ArrayList _variableArrayList;
		private System.Windows.Forms.TabPage tabPageBackup;
		private System.Windows.Forms.Button buttonOpenPath;
		private System.Windows.Forms.RadioButton radioButtonSystem;
		private System.Windows.Forms.RadioButton radioButtonCurrent;
		private System.Windows.Forms.Label labelPathSetting; 
		/// <summary>
		/// Starts as an empty array so that the add and delete loops for the system path see no
		/// entries before getSystemPath has run.
		/// </summary>
		private string[]_splittedSystemPath = new string[0];
		private System.Windows.Forms.Button buttonDelete;
		private System.Windows.Forms.TabPage tabPagePath;
		private System.Windows.Forms.TabPage tabPageClassPath;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Button modifyVarBut;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.TextBox modifiedValueTxt;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.ComboBox keyListBox;
		private System.Windows.Forms.TextBox newVarValueTxt;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Button addValueBut;
		private System.Windows.Forms.TextBox newVarNameTxt;
		private System.Windows.Forms.ListBox otherVarslistBox;
		private System.Windows.Forms.ListBox listBoxVarValues;
		private System.Windows.Forms.TabPage tabPageOthers;
		private System.Windows.Forms.Button buttonDeleteVariable;
		private System.Windows.Forms.TextBox textBoxBackupSystemPath;
		private System.Windows.Forms.TextBox textBoxBackupUserPath;
		private System.Windows.Forms.TextBox textBoxBackupClasspath;
		private System.Windows.Forms.TextBox textBoxBackupOthers;
		private System.Windows.Forms.Label label8;
		private System.Windows.Forms.Label label9;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.Label label11;
		private System.Windows.Forms.TabPage tabPage1;
		private System.Windows.Forms.TextBox textBox1;
		private System.Windows.Forms.Button buttonClearLog;
		private System.Windows.Forms.Label label12;
		private System.ComponentModel.Container components = null;

		/// <summary>
		/// Every piece added by getSystemPath and getPath lands here, appended on each reload.
		/// writeEntriesTofile reads only its count.
		/// </summary>
		private ArrayList paths = new ArrayList(); // used for path
		private bool _backupIsWritten = false;
		/// <summary>
		/// A relative file name, so the backup is written to and opened from the process's current
		/// directory.
		/// </summary>
		private string _backupTxt = "BackupSystemVariables.txt";

		#endregion

		#region Initiazation

		
		/// <summary>
		/// Only the member names matter: editCurrent stores ToString() of one of them, and every
		/// dispatch compares strings such as "PATH" or "SYSTEMPATH". The numeric values are not
		/// read.
		/// </summary>
		enum editEnum {PATH=0x0000, SYSTEMPATH=0x0001, CLASSPATH=0x0002, VARIABLES=0x0003}; // enumeration for setting what to update
		/// <summary>
		/// An empty string matches no enum name, so until Form1_Load sets it, a settings broadcast
		/// reloads nothing and the Set and Delete buttons do nothing.
		/// </summary>
		private string editCurrent = ""; // used to set whats been changed (env variables: CLASSPATH PATH etc)
		public PathGui()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			// Created after InitializeComponent. Nothing reads it before Form1_Load runs
			// getVariables.
			_variableArrayList = new ArrayList();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Only managed components are released when disposing is true. The base class always
			// gets the call.
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#endregion

		#region STATUS (Status field on bottom..)

		/// <summary>
		/// A wrapper over the single status bar panel. Some methods assign statusBarPanel1.Text
		/// directly, which has the same effect.
		/// </summary>
		public String STATUS // method for setting the default text in the statusbar
		{
			get{return this.statusBarPanel1.Text;}
			set{this.statusBarPanel1.Text = value;}
		}

		#endregion

		#region Windows Form Designer generated code
		
		/// <summary>
		/// Builds the five tab pages, the bottom "Modify selected" group and the status bar, and
		/// hooks up every event handler below. The form icon is loaded from the form's resource
		/// file.
		/// </summary>
		private void InitializeComponent()
		{
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(PathGui));
			this.modifySelTxt = new System.Windows.Forms.TextBox();
			this.textBoxNewPath = new System.Windows.Forms.TextBox();
			this.tabControl1 = new System.Windows.Forms.TabControl();
			this.tabPagePath = new System.Windows.Forms.TabPage();
			this.labelPathSetting = new System.Windows.Forms.Label();
			this.radioButtonSystem = new System.Windows.Forms.RadioButton();
			this.addPathBut = new System.Windows.Forms.Button();
			this.pathBox = new System.Windows.Forms.ListBox();
			this.label4 = new System.Windows.Forms.Label();
			this.radioButtonCurrent = new System.Windows.Forms.RadioButton();
			this.tabPageClassPath = new System.Windows.Forms.TabPage();
			this.addClassPathBut = new System.Windows.Forms.Button();
			this.classPath = new System.Windows.Forms.ListBox();
			this.label5 = new System.Windows.Forms.Label();
			this.classPathTxt = new System.Windows.Forms.TextBox();
			this.tabPageOthers = new System.Windows.Forms.TabPage();
			this.buttonDeleteVariable = new System.Windows.Forms.Button();
			this.label7 = new System.Windows.Forms.Label();
			this.modifyVarBut = new System.Windows.Forms.Button();
			this.label6 = new System.Windows.Forms.Label();
			this.modifiedValueTxt = new System.Windows.Forms.TextBox();
			this.label3 = new System.Windows.Forms.Label();
			this.keyListBox = new System.Windows.Forms.ComboBox();
			this.newVarValueTxt = new System.Windows.Forms.TextBox();
			this.label2 = new System.Windows.Forms.Label();
			this.label1 = new System.Windows.Forms.Label();
			this.addValueBut = new System.Windows.Forms.Button();
			this.newVarNameTxt = new System.Windows.Forms.TextBox();
			this.otherVarslistBox = new System.Windows.Forms.ListBox();
			this.listBoxVarValues = new System.Windows.Forms.ListBox();
			this.tabPageBackup = new System.Windows.Forms.TabPage();
			this.label8 = new System.Windows.Forms.Label();
			this.textBoxBackupSystemPath = new System.Windows.Forms.TextBox();
			this.buttonOpenPath = new System.Windows.Forms.Button();
			this.textBoxBackupUserPath = new System.Windows.Forms.TextBox();
			this.textBoxBackupClasspath = new System.Windows.Forms.TextBox();
			this.textBoxBackupOthers = new System.Windows.Forms.TextBox();
			this.label9 = new System.Windows.Forms.Label();
			this.label10 = new System.Windows.Forms.Label();
			this.label11 = new System.Windows.Forms.Label();
			this.statusBarPanel1 = new System.Windows.Forms.StatusBarPanel();
			this.statusBar1 = new System.Windows.Forms.StatusBar();
			this.button1 = new System.Windows.Forms.Button();
			this.groupBox1 = new System.Windows.Forms.GroupBox();
			this.buttonDelete = new System.Windows.Forms.Button();
			this.tabPage1 = new System.Windows.Forms.TabPage();
			this.textBox1 = new System.Windows.Forms.TextBox();
			this.buttonClearLog = new System.Windows.Forms.Button();
			this.label12 = new System.Windows.Forms.Label();
			this.tabControl1.SuspendLayout();
			this.tabPagePath.SuspendLayout();
			this.tabPageClassPath.SuspendLayout();
			this.tabPageOthers.SuspendLayout();
			this.tabPageBackup.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.statusBarPanel1)).BeginInit();
			this.groupBox1.SuspendLayout();
			this.tabPage1.SuspendLayout();
			this.SuspendLayout();
			// 
			// modifySelTxt
			// 
			this.modifySelTxt.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.modifySelTxt.Location = new System.Drawing.Point(8, 24);
			this.modifySelTxt.Name = "modifySelTxt";
			this.modifySelTxt.Size = new System.Drawing.Size(696, 22);
			this.modifySelTxt.TabIndex = 2;
			this.modifySelTxt.Text = "";
			// 
			// textBoxNewPath
			// 
			this.textBoxNewPath.Location = new System.Drawing.Point(8, 352);
			this.textBoxNewPath.Name = "textBoxNewPath";
			this.textBoxNewPath.Size = new System.Drawing.Size(592, 20);
			this.textBoxNewPath.TabIndex = 4;
			this.textBoxNewPath.Text = "";
			// 
			// tabControl1
			// 
			this.tabControl1.Controls.AddRange(new System.Windows.Forms.Control[] {
																					  this.tabPagePath,
																					  this.tabPageClassPath,
																					  this.tabPageOthers,
																					  this.tabPageBackup,
																					  this.tabPage1});
			this.tabControl1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.tabControl1.Name = "tabControl1";
			this.tabControl1.SelectedIndex = 0;
			this.tabControl1.Size = new System.Drawing.Size(728, 405);
			this.tabControl1.TabIndex = 8;
			this.tabControl1.SelectedIndexChanged += new System.EventHandler(this.tabControl1_SelectedIndexChanged);
			// 
			// tabPagePath
			// 
			this.tabPagePath.BackColor = System.Drawing.SystemColors.ControlDark;
			this.tabPagePath.Controls.AddRange(new System.Windows.Forms.Control[] {
																					  this.labelPathSetting,
																					  this.radioButtonSystem,
																					  this.addPathBut,
																					  this.pathBox,
																					  this.label4,
																					  this.textBoxNewPath,
																					  this.radioButtonCurrent});
			this.tabPagePath.Location = new System.Drawing.Point(4, 22);
			this.tabPagePath.Name = "tabPagePath";
			this.tabPagePath.Size = new System.Drawing.Size(720, 379);
			this.tabPagePath.TabIndex = 0;
			this.tabPagePath.Text = "Path";
			// 
			// labelPathSetting
			// 
			this.labelPathSetting.Dock = System.Windows.Forms.DockStyle.Top;
			this.labelPathSetting.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labelPathSetting.Name = "labelPathSetting";
			this.labelPathSetting.Size = new System.Drawing.Size(720, 16);
			this.labelPathSetting.TabIndex = 8;
			// 
			// radioButtonSystem
			// 
			this.radioButtonSystem.Checked = true;
			this.radioButtonSystem.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
			this.radioButtonSystem.Font = new System.Drawing.Font("Verdana", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.radioButtonSystem.Location = new System.Drawing.Point(584, 32);
			this.radioButtonSystem.Name = "radioButtonSystem";
			this.radioButtonSystem.Size = new System.Drawing.Size(152, 24);
			this.radioButtonSystem.TabIndex = 7;
			this.radioButtonSystem.TabStop = true;
			this.radioButtonSystem.Text = "System path";
			this.radioButtonSystem.Click += new System.EventHandler(this.radioButtonSystem_Click);
			// 
			// addPathBut
			// 
			this.addPathBut.BackColor = System.Drawing.SystemColors.ActiveCaption;
			this.addPathBut.Font = new System.Drawing.Font("Verdana", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.addPathBut.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.addPathBut.Location = new System.Drawing.Point(608, 352);
			this.addPathBut.Name = "addPathBut";
			this.addPathBut.Size = new System.Drawing.Size(104, 24);
			this.addPathBut.TabIndex = 6;
			this.addPathBut.Text = "Add Path";
			this.addPathBut.Click += new System.EventHandler(this.button_addPathClicked);
			// 
			// pathBox
			// 
			this.pathBox.BackColor = System.Drawing.SystemColors.Window;
			this.pathBox.Location = new System.Drawing.Point(8, 24);
			this.pathBox.Name = "pathBox";
			this.pathBox.Size = new System.Drawing.Size(560, 290);
			this.pathBox.TabIndex = 0;
			this.pathBox.SelectedIndexChanged += new System.EventHandler(this.pathBox_SelectedIndexChanged);
			// 
			// label4
			// 
			this.label4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.label4.Location = new System.Drawing.Point(8, 336);
			this.label4.Name = "label4";
			this.label4.Size = new System.Drawing.Size(288, 16);
			this.label4.TabIndex = 5;
			this.label4.Text = "Add path element";
			// 
			// radioButtonCurrent
			// 
			this.radioButtonCurrent.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
			this.radioButtonCurrent.Font = new System.Drawing.Font("Verdana", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.radioButtonCurrent.Location = new System.Drawing.Point(584, 72);
			this.radioButtonCurrent.Name = "radioButtonCurrent";
			this.radioButtonCurrent.Size = new System.Drawing.Size(160, 32);
			this.radioButtonCurrent.TabIndex = 7;
			this.radioButtonCurrent.Text = "User  path";
			this.radioButtonCurrent.Click += new System.EventHandler(this.radioButtonCurrent_Click);
			// 
			// tabPageClassPath
			// 
			this.tabPageClassPath.BackColor = System.Drawing.SystemColors.ControlDark;
			this.tabPageClassPath.Controls.AddRange(new System.Windows.Forms.Control[] {
																						   this.addClassPathBut,
																						   this.classPath,
																						   this.label5,
																						   this.classPathTxt});
			this.tabPageClassPath.Location = new System.Drawing.Point(4, 22);
			this.tabPageClassPath.Name = "tabPageClassPath";
			this.tabPageClassPath.Size = new System.Drawing.Size(720, 379);
			this.tabPageClassPath.TabIndex = 1;
			this.tabPageClassPath.Text = "Classpath";
			// 
			// addClassPathBut
			// 
			this.addClassPathBut.BackColor = System.Drawing.SystemColors.ActiveCaption;
			this.addClassPathBut.Font = new System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.addClassPathBut.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.addClassPathBut.Location = new System.Drawing.Point(592, 352);
			this.addClassPathBut.Name = "addClassPathBut";
			this.addClassPathBut.Size = new System.Drawing.Size(120, 24);
			this.addClassPathBut.TabIndex = 6;
			this.addClassPathBut.Text = "Add Classpath";
			this.addClassPathBut.Click += new System.EventHandler(this.button_addClassPath);
			// 
			// classPath
			// 
			this.classPath.Location = new System.Drawing.Point(8, 16);
			this.classPath.Name = "classPath";
			this.classPath.Size = new System.Drawing.Size(696, 303);
			this.classPath.TabIndex = 0;
			this.classPath.SelectedIndexChanged += new System.EventHandler(this.classPath_SelectedIndexChanged);
			// 
			// label5
			// 
			this.label5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.label5.Location = new System.Drawing.Point(8, 336);
			this.label5.Name = "label5";
			this.label5.Size = new System.Drawing.Size(288, 16);
			this.label5.TabIndex = 5;
			this.label5.Text = "Add classpath element";
			// 
			// classPathTxt
			// 
			this.classPathTxt.Location = new System.Drawing.Point(8, 352);
			this.classPathTxt.Name = "classPathTxt";
			this.classPathTxt.Size = new System.Drawing.Size(568, 20);
			this.classPathTxt.TabIndex = 4;
			this.classPathTxt.Text = "";
			// 
			// tabPageOthers
			// 
			this.tabPageOthers.AutoScroll = true;
			this.tabPageOthers.BackColor = System.Drawing.SystemColors.ControlDark;
			this.tabPageOthers.Controls.AddRange(new System.Windows.Forms.Control[] {
																						this.buttonDeleteVariable,
																						this.label7,
																						this.modifyVarBut,
																						this.label6,
																						this.modifiedValueTxt,
																						this.label3,
																						this.keyListBox,
																						this.newVarValueTxt,
																						this.label2,
																						this.label1,
																						this.addValueBut,
																						this.newVarNameTxt,
																						this.otherVarslistBox,
																						this.listBoxVarValues});
			this.tabPageOthers.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.tabPageOthers.Location = new System.Drawing.Point(4, 22);
			this.tabPageOthers.Name = "tabPageOthers";
			this.tabPageOthers.Size = new System.Drawing.Size(720, 379);
			this.tabPageOthers.TabIndex = 2;
			this.tabPageOthers.Text = "Other variables";
			// 
			// buttonDeleteVariable
			// 
			this.buttonDeleteVariable.BackColor = System.Drawing.Color.Silver;
			this.buttonDeleteVariable.Location = new System.Drawing.Point(648, 280);
			this.buttonDeleteVariable.Name = "buttonDeleteVariable";
			this.buttonDeleteVariable.Size = new System.Drawing.Size(64, 23);
			this.buttonDeleteVariable.TabIndex = 10;
			this.buttonDeleteVariable.Text = "Delete";
			this.buttonDeleteVariable.Click += new System.EventHandler(this.buttonDeleteVariable_Click);
			// 
			// label7
			// 
			this.label7.BackColor = System.Drawing.SystemColors.ControlDark;
			this.label7.Font = new System.Drawing.Font("Verdana", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label7.Location = new System.Drawing.Point(16, 0);
			this.label7.Name = "label7";
			this.label7.Size = new System.Drawing.Size(120, 24);
			this.label7.TabIndex = 9;
			this.label7.Text = "Overview";
			// 
			// modifyVarBut
			// 
			this.modifyVarBut.BackColor = System.Drawing.SystemColors.ActiveCaption;
			this.modifyVarBut.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.modifyVarBut.Location = new System.Drawing.Point(584, 280);
			this.modifyVarBut.Name = "modifyVarBut";
			this.modifyVarBut.Size = new System.Drawing.Size(64, 24);
			this.modifyVarBut.TabIndex = 6;
			this.modifyVarBut.Text = "Modify";
			this.modifyVarBut.Click += new System.EventHandler(this.modifyVarBut_Click);
			// 
			// label6
			// 
			this.label6.BackColor = System.Drawing.SystemColors.ControlDark;
			this.label6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.label6.Location = new System.Drawing.Point(184, 264);
			this.label6.Name = "label6";
			this.label6.Size = new System.Drawing.Size(176, 16);
			this.label6.TabIndex = 5;
			this.label6.Text = "Modify variable value";
			// 
			// modifiedValueTxt
			// 
			this.modifiedValueTxt.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.modifiedValueTxt.Location = new System.Drawing.Point(168, 280);
			this.modifiedValueTxt.Name = "modifiedValueTxt";
			this.modifiedValueTxt.Size = new System.Drawing.Size(408, 22);
			this.modifiedValueTxt.TabIndex = 4;
			this.modifiedValueTxt.Text = "";
			this.modifiedValueTxt.TextChanged += new System.EventHandler(this.modifiedValueTxt_TextChanged);
			// 
			// label3
			// 
			this.label3.BackColor = System.Drawing.SystemColors.ControlDark;
			this.label3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.label3.Location = new System.Drawing.Point(8, 264);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(184, 16);
			this.label3.TabIndex = 8;
			this.label3.Text = "Select variable to modify";
			// 
			// keyListBox
			// 
			this.keyListBox.DropDownWidth = 144;
			this.keyListBox.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.keyListBox.ItemHeight = 14;
			this.keyListBox.Location = new System.Drawing.Point(8, 280);
			this.keyListBox.Name = "keyListBox";
			this.keyListBox.Size = new System.Drawing.Size(152, 22);
			this.keyListBox.TabIndex = 7;
			this.keyListBox.SelectedIndexChanged += new System.EventHandler(this.KeyList_selectedIndexChanged);
			// 
			// newVarValueTxt
			// 
			this.newVarValueTxt.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.newVarValueTxt.Location = new System.Drawing.Point(168, 344);
			this.newVarValueTxt.Name = "newVarValueTxt";
			this.newVarValueTxt.Size = new System.Drawing.Size(400, 22);
			this.newVarValueTxt.TabIndex = 4;
			this.newVarValueTxt.Text = "";
			// 
			// label2
			// 
			this.label2.BackColor = System.Drawing.SystemColors.ControlDark;
			this.label2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.label2.Location = new System.Drawing.Point(184, 328);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(176, 16);
			this.label2.TabIndex = 5;
			this.label2.Text = "New variable value";
			// 
			// label1
			// 
			this.label1.BackColor = System.Drawing.SystemColors.ControlDark;
			this.label1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.label1.Location = new System.Drawing.Point(8, 328);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(184, 16);
			this.label1.TabIndex = 5;
			this.label1.Text = "New variable name ";
			// 
			// addValueBut
			// 
			this.addValueBut.BackColor = System.Drawing.SystemColors.ActiveCaption;
			this.addValueBut.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.addValueBut.Location = new System.Drawing.Point(576, 344);
			this.addValueBut.Name = "addValueBut";
			this.addValueBut.Size = new System.Drawing.Size(136, 24);
			this.addValueBut.TabIndex = 6;
			this.addValueBut.Text = "Add new variable";
			this.addValueBut.Click += new System.EventHandler(this.addValueBut_Click);
			// 
			// newVarNameTxt
			// 
			this.newVarNameTxt.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.newVarNameTxt.Location = new System.Drawing.Point(8, 344);
			this.newVarNameTxt.Name = "newVarNameTxt";
			this.newVarNameTxt.Size = new System.Drawing.Size(152, 22);
			this.newVarNameTxt.TabIndex = 4;
			this.newVarNameTxt.Text = "";
			// 
			// otherVarslistBox
			// 
			this.otherVarslistBox.ColumnWidth = 250;
			this.otherVarslistBox.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.otherVarslistBox.ItemHeight = 14;
			this.otherVarslistBox.Location = new System.Drawing.Point(8, 24);
			this.otherVarslistBox.Name = "otherVarslistBox";
			this.otherVarslistBox.Size = new System.Drawing.Size(208, 228);
			this.otherVarslistBox.TabIndex = 0;
			this.otherVarslistBox.SelectedIndexChanged += new System.EventHandler(this.otherVarslistBox_SelectedIndexChanged);
			// 
			// listBoxVarValues
			// 
			this.listBoxVarValues.ColumnWidth = 250;
			this.listBoxVarValues.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.listBoxVarValues.ItemHeight = 14;
			this.listBoxVarValues.Location = new System.Drawing.Point(216, 24);
			this.listBoxVarValues.Name = "listBoxVarValues";
			this.listBoxVarValues.Size = new System.Drawing.Size(496, 228);
			this.listBoxVarValues.TabIndex = 0;
			this.listBoxVarValues.SelectedIndexChanged += new System.EventHandler(this.listBox1_SelectedIndexChanged);
			// 
			// tabPageBackup
			// 
			this.tabPageBackup.BackColor = System.Drawing.Color.SkyBlue;
			this.tabPageBackup.Controls.AddRange(new System.Windows.Forms.Control[] {
																						this.label12,
																						this.label8,
																						this.textBoxBackupSystemPath,
																						this.buttonOpenPath,
																						this.textBoxBackupUserPath,
																						this.textBoxBackupClasspath,
																						this.textBoxBackupOthers,
																						this.label9,
																						this.label10,
																						this.label11,
																						this.buttonClearLog});
			this.tabPageBackup.Location = new System.Drawing.Point(4, 22);
			this.tabPageBackup.Name = "tabPageBackup";
			this.tabPageBackup.Size = new System.Drawing.Size(720, 379);
			this.tabPageBackup.TabIndex = 3;
			this.tabPageBackup.Text = "Backup";
			// 
			// label8
			// 
			this.label8.Location = new System.Drawing.Point(24, 80);
			this.label8.Name = "label8";
			this.label8.Size = new System.Drawing.Size(100, 16);
			this.label8.TabIndex = 2;
			this.label8.Text = "System path";
			// 
			// textBoxBackupSystemPath
			// 
			this.textBoxBackupSystemPath.Location = new System.Drawing.Point(0, 104);
			this.textBoxBackupSystemPath.Multiline = true;
			this.textBoxBackupSystemPath.Name = "textBoxBackupSystemPath";
			this.textBoxBackupSystemPath.ScrollBars = System.Windows.Forms.ScrollBars.Both;
			this.textBoxBackupSystemPath.Size = new System.Drawing.Size(184, 272);
			this.textBoxBackupSystemPath.TabIndex = 1;
			this.textBoxBackupSystemPath.Text = "";
			this.textBoxBackupSystemPath.WordWrap = false;
			// 
			// buttonOpenPath
			// 
			this.buttonOpenPath.BackColor = System.Drawing.Color.FromArgb(((System.Byte)(224)), ((System.Byte)(224)), ((System.Byte)(224)));
			this.buttonOpenPath.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.buttonOpenPath.Location = new System.Drawing.Point(16, 32);
			this.buttonOpenPath.Name = "buttonOpenPath";
			this.buttonOpenPath.Size = new System.Drawing.Size(288, 40);
			this.buttonOpenPath.TabIndex = 0;
			this.buttonOpenPath.Text = "Open backup in Notepad";
			this.buttonOpenPath.Click += new System.EventHandler(this.buttonOpenPath_Click);
			// 
			// textBoxBackupUserPath
			// 
			this.textBoxBackupUserPath.Location = new System.Drawing.Point(192, 104);
			this.textBoxBackupUserPath.Multiline = true;
			this.textBoxBackupUserPath.Name = "textBoxBackupUserPath";
			this.textBoxBackupUserPath.ScrollBars = System.Windows.Forms.ScrollBars.Both;
			this.textBoxBackupUserPath.Size = new System.Drawing.Size(184, 272);
			this.textBoxBackupUserPath.TabIndex = 1;
			this.textBoxBackupUserPath.Text = "";
			this.textBoxBackupUserPath.WordWrap = false;
			// 
			// textBoxBackupClasspath
			// 
			this.textBoxBackupClasspath.Location = new System.Drawing.Point(384, 104);
			this.textBoxBackupClasspath.Multiline = true;
			this.textBoxBackupClasspath.Name = "textBoxBackupClasspath";
			this.textBoxBackupClasspath.ScrollBars = System.Windows.Forms.ScrollBars.Both;
			this.textBoxBackupClasspath.Size = new System.Drawing.Size(168, 272);
			this.textBoxBackupClasspath.TabIndex = 1;
			this.textBoxBackupClasspath.Text = "";
			this.textBoxBackupClasspath.WordWrap = false;
			// 
			// textBoxBackupOthers
			// 
			this.textBoxBackupOthers.Location = new System.Drawing.Point(560, 104);
			this.textBoxBackupOthers.Multiline = true;
			this.textBoxBackupOthers.Name = "textBoxBackupOthers";
			this.textBoxBackupOthers.ScrollBars = System.Windows.Forms.ScrollBars.Both;
			this.textBoxBackupOthers.Size = new System.Drawing.Size(160, 272);
			this.textBoxBackupOthers.TabIndex = 1;
			this.textBoxBackupOthers.Text = "";
			this.textBoxBackupOthers.WordWrap = false;
			// 
			// label9
			// 
			this.label9.Location = new System.Drawing.Point(200, 80);
			this.label9.Name = "label9";
			this.label9.Size = new System.Drawing.Size(100, 16);
			this.label9.TabIndex = 2;
			this.label9.Text = "User path";
			// 
			// label10
			// 
			this.label10.Location = new System.Drawing.Point(392, 80);
			this.label10.Name = "label10";
			this.label10.Size = new System.Drawing.Size(100, 16);
			this.label10.TabIndex = 2;
			this.label10.Text = "CLASSPATH";
			// 
			// label11
			// 
			this.label11.Location = new System.Drawing.Point(568, 80);
			this.label11.Name = "label11";
			this.label11.Size = new System.Drawing.Size(100, 16);
			this.label11.TabIndex = 2;
			this.label11.Text = "Other variables";
			// 
			// statusBarPanel1
			// 
			this.statusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring;
			this.statusBarPanel1.Text = "Ready";
			this.statusBarPanel1.Width = 712;
			// 
			// statusBar1
			// 
			this.statusBar1.Location = new System.Drawing.Point(0, 501);
			this.statusBar1.Name = "statusBar1";
			this.statusBar1.Panels.AddRange(new System.Windows.Forms.StatusBarPanel[] {
																						  this.statusBarPanel1});
			this.statusBar1.ShowPanels = true;
			this.statusBar1.Size = new System.Drawing.Size(728, 24);
			this.statusBar1.TabIndex = 6;
			// 
			// button1
			// 
			this.button1.BackColor = System.Drawing.SystemColors.ActiveCaption;
			this.button1.Font = new System.Drawing.Font("Verdana", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.button1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.button1.Location = new System.Drawing.Point(288, 56);
			this.button1.Name = "button1";
			this.button1.Size = new System.Drawing.Size(48, 24);
			this.button1.TabIndex = 3;
			this.button1.Text = "Set";
			this.button1.Click += new System.EventHandler(this.button1_Click);
			// 
			// groupBox1
			// 
			this.groupBox1.BackColor = System.Drawing.SystemColors.GrayText;
			this.groupBox1.Controls.AddRange(new System.Windows.Forms.Control[] {
																					this.buttonDelete,
																					this.button1,
																					this.modifySelTxt});
			this.groupBox1.Dock = System.Windows.Forms.DockStyle.Bottom;
			this.groupBox1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.groupBox1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.groupBox1.Location = new System.Drawing.Point(0, 405);
			this.groupBox1.Name = "groupBox1";
			this.groupBox1.Size = new System.Drawing.Size(728, 96);
			this.groupBox1.TabIndex = 7;
			this.groupBox1.TabStop = false;
			this.groupBox1.Text = "Modify selected";
			// 
			// buttonDelete
			// 
			this.buttonDelete.BackColor = System.Drawing.Color.Silver;
			this.buttonDelete.Font = new System.Drawing.Font("Verdana", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.buttonDelete.Location = new System.Drawing.Point(344, 56);
			this.buttonDelete.Name = "buttonDelete";
			this.buttonDelete.Size = new System.Drawing.Size(96, 24);
			this.buttonDelete.TabIndex = 4;
			this.buttonDelete.Text = "Delete";
			this.buttonDelete.Click += new System.EventHandler(this.buttonDelete_Click);
			// 
			// tabPage1
			// 
			this.tabPage1.BackColor = System.Drawing.Color.SkyBlue;
			this.tabPage1.Controls.AddRange(new System.Windows.Forms.Control[] {
																				   this.textBox1});
			this.tabPage1.Location = new System.Drawing.Point(4, 22);
			this.tabPage1.Name = "tabPage1";
			this.tabPage1.Size = new System.Drawing.Size(720, 379);
			this.tabPage1.TabIndex = 4;
			this.tabPage1.Text = "About";
			// 
			// textBox1
			// 
			this.textBox1.BackColor = System.Drawing.Color.FromArgb(((System.Byte)(0)), ((System.Byte)(192)), ((System.Byte)(192)));
			this.textBox1.Font = new System.Drawing.Font("Verdana", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.textBox1.ForeColor = System.Drawing.Color.Blue;
			this.textBox1.Location = new System.Drawing.Point(8, 24);
			this.textBox1.Multiline = true;
			this.textBox1.Name = "textBox1";
			this.textBox1.Size = new System.Drawing.Size(696, 336);
			this.textBox1.TabIndex = 0;
			this.textBox1.Text = "My name is Alex Morgan\r\n\r\nI wrote this small app because I as a Java programmer was pretty tired of \r\n" +
				"the oneline textbox interface provided by windows for environment variables.\r\n" +
				"Especially the CLASSPATH variable in which you have to include jar-files\r\n" +
				"and the like. This interface should be somewhat more reasonable because it\r\n" +
				"splits up each entry in the variables into seperate lines.\r\n\r\n" +
				"Please use this program freely and any way you like...no strings attached :)\r\n\r\n" +
				"If you find any bugs or anything of the kind, please contact me at:\r\n\r\n" +
				"alex.morgan@mailhost.example\r\n\r\n" +
				"Other than that: Enjoy and happy coding :)";
			// 
			// buttonClearLog
			// 
			this.buttonClearLog.BackColor = System.Drawing.Color.FromArgb(((System.Byte)(224)), ((System.Byte)(224)), ((System.Byte)(224)));
			this.buttonClearLog.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.buttonClearLog.Location = new System.Drawing.Point(336, 32);
			this.buttonClearLog.Name = "buttonClearLog";
			this.buttonClearLog.Size = new System.Drawing.Size(160, 40);
			this.buttonClearLog.TabIndex = 0;
			this.buttonClearLog.Text = "Clear backupfile";
			this.buttonClearLog.Click += new System.EventHandler(this.buttonClearLog_Click);
			// 
			// label12
			// 
			this.label12.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label12.Location = new System.Drawing.Point(16, 8);
			this.label12.Name = "label12";
			this.label12.Size = new System.Drawing.Size(680, 24);
			this.label12.TabIndex = 3;
			this.label12.Text = "Textfields contains variables before running this session - the backupfile contai" +
				"ns history for each run of this program!";
			// 
			// PathGui
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.BackColor = System.Drawing.SystemColors.InactiveCaption;
			this.ClientSize = new System.Drawing.Size(728, 525);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.tabControl1,
																		  this.groupBox1,
																		  this.statusBar1});
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D;
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MaximizeBox = false;
			this.Name = "PathGui";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "System variable editor";
			this.Load += new System.EventHandler(this.Form1_Load);
			this.tabControl1.ResumeLayout(false);
			this.tabPagePath.ResumeLayout(false);
			this.tabPageClassPath.ResumeLayout(false);
			this.tabPageOthers.ResumeLayout(false);
			this.tabPageBackup.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.statusBarPanel1)).EndInit();
			this.groupBox1.ResumeLayout(false);
			this.tabPage1.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion
		#region Main

		/// <summary>
		/// Windows Forms needs a single-threaded apartment on the UI thread.
		/// </summary>
		[STAThread]
		static void Main() 
		{
			Application.Run(new PathGui());
		}
		#endregion
		#region User32.dll

		/// <summary>
		/// Standard Win32 values. HWND_BROADCAST sends to every top-level window. WM_SETTINGCHANGE,
		/// with the lParam "Environment", tells receivers to reload environment settings.
		/// SMTO_ABORTIFHUNG skips windows that are not responding.
		/// </summary>
		public const int HWND_BROADCAST = 0xffff; //constant for user32.dll import
		public const int WM_SETTINGCHANGE = 0x001a;
		public const int SMTO_NORMAL = 0x0000;
		public const int SMTO_BLOCK = 0x0001;
		public const int SMTO_ABORTIFHUNG = 0x0002;
		public const int SMTO_NOTIMEOUTIFNOTHUNG = 0x0008;


		[DllImport("kernel32.dll", CharSet=CharSet.Auto, SetLastError=true)] // path variable setting routine (only w2k/xp)
		public static extern bool SetEnvironmentVariable(String pszName, String pszValue);
		[DllImport("User32.dll", CharSet=CharSet.Auto)] // send message to all applications that are registered for WM_SETTINGCHANGE
		public static extern int SendMessageTimeout(IntPtr hWnd, [MarshalAs(UnmanagedType.U4)]int Msg, IntPtr wParam, string lParam, [MarshalAs(UnmanagedType.U4)]int fuFlags, [MarshalAs(UnmanagedType.U4)]int uTimeout, [MarshalAs(UnmanagedType.U4)]ref int lpdwResult);
		/// <summary>
		/// Receives the per-call result from SendMessageTimeout. It is shared static state and is
		/// overwritten by each broadcast.
		/// </summary>
		public static int refPamram = 0; // used to get back results from user32.dll - SendMessageTimeOut

		#endregion
		// overridden to do  user32.dll - message
		protected override void WndProc(ref Message message) // used to catch changes in Environment variables!
		{
			// The base handler runs first so normal message processing is not skipped. Reloading
			// happens only for the setting-change message that broadCastSettingChange sends to
			// every top-level window, this form included.
			base.WndProc (ref message);
			if(message.Msg == WM_SETTINGCHANGE)
			{
				// Only the list named by editCurrent is reread, so a write followed by a broadcast
				// refreshes the view the user is working in. VARIABLES refreshes the three lists
				// on the "Other variables" tab.
				if (editCurrent == PathGui.editEnum.CLASSPATH.ToString())
					this.getClassPath();
				if (editCurrent == PathGui.editEnum.PATH.ToString()) 
					this.getPath();
				if(editCurrent == PathGui.editEnum.SYSTEMPATH.ToString())
					this.getSystemPath();
				if(editCurrent == PathGui.editEnum.VARIABLES.ToString())
					this.getVariables();
				// Restores the cursor that the button handlers set to a wait cursor before
				// writing.
				Cursor = Cursors.Default;

			}
	
		}
		#region BroadCast and write entries to file

		public bool broadCastSettingChange()
		{
			// Waits up to 5000 ms for each window and aborts on hung ones. A return value of
			// exactly 1 counts as success; anything else, including a timeout, gives false, and
			// the callers then skip their " - System updated" status suffix.
			int result = SendMessageTimeout(new IntPtr(HWND_BROADCAST), WM_SETTINGCHANGE, IntPtr.Zero, "Environment", SMTO_ABORTIFHUNG, 5000,
				ref refPamram);
			if(result != 1)
			{		
				return false;
			}
			return true;
		}
		private void writeEntriesTofile()
		{
			// The whole backup runs only while _backupIsWritten is false. It is called from
			// Form1_Load after the loaders have filled _splittedSystemPath, splittedClass and
			// _variableArrayList.
			if(!_backupIsWritten) // only write if form1_load has not been runned yet
			{
				FileInfo fi = new FileInfo(_backupTxt);
				// FileMode.Append creates the file if it does not exist and otherwise adds after
				// the existing history. The writer is closed in the finally block even when a
				// section throws.
				StreamWriter Out = new StreamWriter(new FileStream(_backupTxt, System.IO.FileMode.Append));
				String newLine = Environment.NewLine;
				try // backup settings to backupfile and textfields on tabpage Backup
				{
					
					// The user PATH block runs only when paths has entries and HKCU has a PATH
					// value. It rereads the value from the registry instead of using splitted,
					// because at load time getPath has not run yet.
					if(paths.Count > 0 && this.hasUserPath())
					{
						Out.WriteLine(DateTime.Now.ToString());
						Out.WriteLine("<-- User path variable (HKEY_CURRENT_USER \\ Environment\\ path) before modifications on " + DateTime.Now.ToString() + "-->");
						String text = "";
						foreach(string s in Microsoft.Win32.Registry.CurrentUser.OpenSubKey("ENVIRONMENT\\").GetValue("PATH").ToString().Split(';'))
						{
							Out.WriteLine(s);
							text += s + newLine;
						}
						Out.WriteLine("<-- End of Userpath -->");
						// Split always returns at least one piece, so text ends with a newline and
						// the placeholder appears only if the loop did not run.
						if(text.Length > 0)
							this.textBoxBackupUserPath.Text = text;
						else
							this.textBoxBackupUserPath.Text = "No variable to backup..";
						Out.WriteLine();
					}
					if(this.hasSystemPath())
					{
						Out.WriteLine(DateTime.Now.ToString());
						Out.WriteLine("<-- System Path (SYSTEM\\CurrentControlSet\\Control\\Session Manager\\Environment) variable before modifications on " + DateTime.Now.ToString() + "-->");
						String text = "";
						// Uses the pieces getSystemPath stored, empty ones included. An empty
						// piece becomes a blank line in both the file and the text box.
						foreach(String s in this._splittedSystemPath)
						{
							Out.WriteLine(s);
							text += s + newLine;
						}
						Out.WriteLine();
						if(text.Length > 0)
							this.textBoxBackupSystemPath.Text = text;
						else
							this.textBoxBackupSystemPath.Text = "No variable to backup..";
						Out.WriteLine("<-- End of System path -->");
						Out.WriteLine();
					}

					if(this.hasClassPath())
					{
						Out.WriteLine(DateTime.Now.ToString());
						Out.WriteLine("<-- CLASSPATH variable (HKEY_CURRENT_USER \\ENVIRONMENT\\CLASSPATH) before modifications on " + DateTime.Now.ToString() + "-->");
						String text = "";
						// splittedClass is only read after hasClassPath confirms the value exists,
						// so getClassPath has normally filled it during Form1_Load.
						if(this.splittedClass.Length > 0)
						{
						
							foreach(string s in this.splittedClass)
							{
								Out.WriteLine(s);
								text += s + newLine;
							}
							Out.WriteLine();
							if(text.Length > 0)
								this.textBoxBackupClasspath.Text = text;
							else
								this.textBoxBackupClasspath.Text = "No variable to backup..";
							Out.WriteLine("<-- End of CLASSPATH -->");
							Out.WriteLine();
						}
					}
					Out.WriteLine(DateTime.Now.ToString());
					Out.WriteLine("<-- Other variables before modifications on " + DateTime.Now.ToString() + "-->");
					string otherVarText = ""; // to be put in texfield for overview
					Microsoft.Win32.RegistryKey myKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("ENVIRONMENT\\");
					// Value names are read fresh here and paired by position with the stored
					// values: entry i is written as "name:value". For example, a name TEMP at
					// index 0 with stored value C:\Temp becomes "TEMP:C:\Temp".
					String[] keys = myKey.GetValueNames();
					String val = "";
					for(int i = 0; i<this._variableArrayList.Count; i++)
					{
						// Each entry has its own try block, so one failing index reports on the
						// status bar and the loop carries on with the next entry.
						try
						{
							val = this._variableArrayList[i].ToString();
							Out.WriteLine(keys[i] + ":" + val);
							otherVarText += keys[i] + ":" + val + newLine;
						}
						catch(Exception e)
						{
							this.STATUS = "Error getting key for " + val + ":" + e;
						}
					}
					Out.WriteLine();
					if(otherVarText.Length >0)
						this.textBoxBackupOthers.Text = otherVarText;
					else
						this.textBoxBackupOthers.Text = "No variable to backup..";
					Out.WriteLine("<-- End of Other variables -->");
					
					// A failure in any earlier section jumps to the outer catch, which overwrites
					// this message with the exception text.
					this.STATUS = "All your variables have been backed up in the executing directory!";

				}
				catch(Exception e)
				{
					this.STATUS = "Error backing up to file:" + e;
				}
				finally
				{
					Out.Close();
				}
			}
		}
		#endregion

		#region SYSTEMPATH (Methods)

		public void getSystemPath() // get the system path and put the entries found into pathBox Listbox
		{
			// The list is cleared but paths is not, so each reload appends another copy of the
			// pieces there.
			pathBox.Items.Clear();
			Microsoft.Win32.RegistryKey mykeyLm = Microsoft.Win32.Registry.LocalMachine;
			Microsoft.Win32.RegistryKey mykey2 = mykeyLm.OpenSubKey("SYSTEM\\CurrentControlSet\\Control\\Session Manager\\Environment");
			// The registry value name is "Path" here, while the user variable uses "PATH". The
			// writers below use the same spelling as their reader.
			String alles = mykey2.GetValue("Path").ToString();
			char [] delim = {';'};
			// Empty pieces are kept and every piece is added to the list, so pathBox index i
			// always shows _splittedSystemPath[i]. pathBox_SelectedIndexChanged and
			// modifySystemPath rely on this. For example, "C:\A;C:\B;" gives three rows, the last
			// one blank.
			this._splittedSystemPath = alles.Split(delim); // split path into entries splitted by ;
			if(this._splittedSystemPath.Length > 0) // if path entries found add them to listbox
			{
				
				foreach(String s in _splittedSystemPath) // also add entries to ArrayList used to delete entries from list...
				{
					paths.Add(s);
				}
				pathBox.Items.AddRange(_splittedSystemPath); // add entries to listBox
			}
			else // no path set
			{
				pathBox.Items.Add("No entries found for system path....");
				this.STATUS = "No entries found for system path....";
			}
				
		}

		/// <summary>
		/// Works from the stored array, not the list. Every piece equal to the given text is
		/// dropped, duplicates included, along with empty pieces. Each kept piece gets a trailing
		/// ';', so A, B, A with A deleted becomes "B;".
		/// </summary>
		public void deleteSystemPathString(String entryToDelete) // clear listbox, remove the selected item from textfields, add text back to sys var
		{
			String deleteLess = ""; // string used to insert new s 
			foreach(String s in this._splittedSystemPath)
			{
				if(s != entryToDelete && s != null && s != "")
				{
					deleteLess += s + ";";
				}
			}
			Microsoft.Win32.RegistryKey mykeyLm = Microsoft.Win32.Registry.LocalMachine;
			// The second argument opens the key for writing, which HKLM requires for the SetValue
			// below. The list is not reloaded here on success; that happens through WndProc when
			// editCurrent is SYSTEMPATH.
			Microsoft.Win32.RegistryKey mykey2 = mykeyLm.OpenSubKey("SYSTEM\\CurrentControlSet\\Control\\Session Manager\\Environment",true);
			try // set system path variable 
			{	
				// Written under the name it is read under ("Path"): Mono's registry tells case apart
				// in value names.
				mykey2.SetValue("Path",deleteLess);
				this.STATUS = "Entry succesfully deleted...";
				
			}
			catch(Exception e) // error
			{
				// On failure the list is reread so it matches what the registry still holds.
				this.getSystemPath();
				this.STATUS = "SetEnvironmentVariable() call failed..." + e; 
				MessageBox.Show("ERROR:" + e);
				
			}
			if(broadCastSettingChange()) // let other applications now that the system variable have been changed
				this.STATUS += " - System updated...";
		}

		/// <summary>
		/// Appends to the stored system entries, not to the list rows. The list is rebuilt from the
		/// registry right after the write succeeds.
		/// </summary>
		private void setSystemPath(String newPath) // set the path into local machine s
		{
			String oldTxt = ""; // variable for the already added s
			foreach(String s in this._splittedSystemPath) // add current s to oldText
			{
				if(s != null && s != "")
					oldTxt += s.ToString() + ";";
			}
			// Joins the non-empty stored system entries with ';' and appends the new one, so "A" and "B"
			// plus "C" give "A;B;C". An empty new text leaves a trailing ';'.
			oldTxt += newPath; // add new path element 
			Microsoft.Win32.RegistryKey mykeyLm = Microsoft.Win32.Registry.LocalMachine;
			Microsoft.Win32.RegistryKey mykey2 = mykeyLm.OpenSubKey("SYSTEM\\CurrentControlSet\\Control\\Session Manager\\Environment",true);

			try
			{	
				mykey2.SetValue("Path",oldTxt);
				this.getSystemPath(); // update pathbox
				this.STATUS = "System Path succesfully updated...";
				
			}
			catch(Exception e)
			{
				this.getSystemPath();
				this.STATUS = "SetEnvironmentVariable() call failed..." + e; 
				MessageBox.Show("ERROR:" + e);
				
			}
			if(broadCastSettingChange()) // tell other applciations of change to system variables
				this.STATUS += " - System updated...";	
			
		}
		private void modifySystemPath(String modified) // set modifications in pathbox (modify textbox - modify - key)
		{
			// The selected index is used as an index into _splittedSystemPath. This works because
			// getSystemPath adds every piece, empty ones included, to the list.
			if(this.pathBox.SelectedIndex != - 1) // -1: no item previously selected 
			{
				String itemsLeft = "";
				for(int i = 0; i < this._splittedSystemPath.Length; i++) // add the stored entries, with the modified one in place of the selected one
				{
					String s = (i == this.pathBox.SelectedIndex) ? modified : this._splittedSystemPath[i];
					if(s != "" && s != null)
						itemsLeft += s + ";";
				}
				// Rebuilds the value from every stored entry, putting the new text in place of the
				// selected entry. Entries A, B, C with B changed to X become "A;X;C".
				itemsLeft = itemsLeft.TrimEnd(';'); // drop the trailing separator
				Microsoft.Win32.RegistryKey mykeyLm = Microsoft.Win32.Registry.LocalMachine;
				Microsoft.Win32.RegistryKey mykey2 = mykeyLm.OpenSubKey("SYSTEM\\CurrentControlSet\\Control\\Session Manager\\Environment",true);

				try
				{	
					// On success nothing is reloaded here. The broadcast below reaches WndProc,
					// which rereads the system path if editCurrent is still SYSTEMPATH.
					mykey2.SetValue("Path",itemsLeft);
					STATUS = "PATH succesfully updated...";
				}
				catch(Exception e) // valueSetting error
				{
					this.getSystemPath();
					STATUS = "SetEnvironmentVariable() call failed..." + e; 
					MessageBox.Show("ERROR:" + e);
				}
				// Returning or falling through makes no difference here. Unlike the other writers,
				// this one adds no status suffix.
				if(broadCastSettingChange()) // let other apps now about change to sys variable	
					return;
			}
			else // no item selected
			{
				DialogResult result = MessageBox.Show("Please highlight the entry you wish to modify above !","Highlight",MessageBoxButtons.OK,MessageBoxIcon.Information);
				if(result == DialogResult.OK)
					this.STATUS = "Please highlight the entry you wish to modify above !";
			}
		}

		#endregion
		#region PATH (Methods)

		/// <summary>
		/// The key is opened writable even though it is only read. If HKCU has no PATH value,
		/// GetValue returns null and ToString throws, so radioButtonCurrent_Click checks
		/// hasUserPath first.
		/// </summary>
		private void getPath() // get the user path and put the entries found into pathbox (Listbox)
		{
			pathBox.Items.Clear();
			Microsoft.Win32.RegistryKey mykey = Microsoft.Win32.Registry.CurrentUser;
			mykey = mykey.OpenSubKey("ENVIRONMENT\\",true);		
			String alles = mykey.GetValue("PATH").ToString();
			char [] delim = {';'};
			splitted = null; // do this as workaround for bug in array when doing this a lot of times! :)
			splitted = alles.Split(delim); // split the string into elements, splitted by ;
			// Only non-empty pieces reach the list, so "C:\A;;C:\B" shows two rows while splitted
			// holds three.
			foreach(String s in splitted)
			{
				if(s != null && s != "")
				{
					paths.Add(s);
					pathBox.Items.Add(s); 
				}

			}		
		}

		/// <summary>
		/// Joins the current list rows, not the registry value, and appends the new text. For
		/// example, rows A and B plus C are written as "A;B;C". The list is reloaded from the
		/// registry after a successful write.
		/// </summary>
		private void setPath(String newPath) // add and set the users enviroment path to HKEY_CURRENT_USER should you want further fucntionality
		{
			String oldTxt = "";
			foreach(String s in pathBox.Items)
			{
				if(s != null && s != "")
					oldTxt += s.ToString() + ";";
			}
			oldTxt += newPath;
			Microsoft.Win32.RegistryKey mykey = Microsoft.Win32.Registry.CurrentUser;
			mykey = mykey.OpenSubKey("ENVIRONMENT\\",true);
			try
			{
				mykey.SetValue("PATH",oldTxt);
				this.getPath();
				this.statusBarPanel1.Text = "Path succesfully updated...";
			}
			catch(Exception e)
			{
				this.getPath();
				this.statusBarPanel1.Text = "SetEnvironmentVariable() call failed..." + e;
				MessageBox.Show("ERROR:" + e);
			}
			if(broadCastSettingChange()) // let other programs now about change to sys vars...
				this.STATUS += " - System updated";
		}

		/// <summary>
		/// Rebuilds from the list rows, dropping every row equal to the given text and every empty
		/// row. Rows A, B, A with A deleted become "B;". The refresh after success comes through
		/// WndProc when editCurrent is PATH.
		/// </summary>
		public void deletePathString(String entryToDelete) // delete an entry in the path listbox from both the path textbox and registry edit
		{
			String deleteLess = ""; // string used to insert new s 
			foreach(String s in pathBox.Items)
			{
				if(s != entryToDelete && s != null && s != "")
				{
					deleteLess += s + ";";
				}
			}
			Microsoft.Win32.RegistryKey mykey = Microsoft.Win32.Registry.CurrentUser;
			mykey = mykey.OpenSubKey("ENVIRONMENT\\",true);
			try
			{	
				mykey.SetValue("PATH",deleteLess);
				this.statusBarPanel1.Text = "Entry succesfully deleted...";
			}
			catch(Exception e)
			{
				this.getPath();
				this.statusBarPanel1.Text = "SetEnvironmentVariable() call failed..." + e;
				MessageBox.Show("ERROR:" + e);
			}
			if(broadCastSettingChange()) // let applications know abouth changed system variable
				this.STATUS += " - System updated...";	

		}

		/// <summary>
		/// Indexes the list rows directly. Because getPath leaves empty pieces out, the list index
		/// is the right position here, not an index into splitted.
		/// </summary>
		private void modifyPath(String modified) // modify the path and enter it into win2k/xp
		{
			if(this.pathBox.SelectedIndex != - 1) // -1: no item selected 
			{
				String itemsLeft = "";
				for(int i = 0; i < pathBox.Items.Count; i++) // add all items, the modified one in place of the highlighted one
				{
					String s = (i == this.pathBox.SelectedIndex) ? modified : pathBox.Items[i].ToString();
					if(s != null && s != "")
						itemsLeft += s + ";";
				}
				// Same rebuild as the system path: the new text takes the selected entry's place.
				itemsLeft = itemsLeft.TrimEnd(';'); // drop the trailing separator
				Microsoft.Win32.RegistryKey mykey = Microsoft.Win32.Registry.CurrentUser;
				mykey = mykey.OpenSubKey("ENVIRONMENT\\",true);
				try
				{	
					mykey.SetValue("PATH",itemsLeft);
					this.statusBarPanel1.Text = "PATH succesfully updated...";
				}
				catch(Exception e)
				{
					this.getPath();
					this.statusBarPanel1.Text = "SetEnvironmentVariable() call failed..." + e;
					MessageBox.Show("ERROR:" + e);
				}
				if(broadCastSettingChange()) // let other prgrams now about changed sys variable
					return;
			}
			else // no item selected
			{
				DialogResult result = MessageBox.Show("Please highlight the entry you wish to modify above !","Highlight",MessageBoxButtons.OK,MessageBoxIcon.Information);
				if(result == DialogResult.OK)
					this.statusBarPanel1.Text = "Please highlight the entry you wish to modify above !";
			}
		}

		#endregion
		#region CLASSPATH (Methods)

		private void getClassPath() // get the users CLASSPATH 
		{
			// The list is cleared before the try block, so a missing value leaves it empty and
			// shows the exception in a message box.
			classPath.Items.Clear();
			try
			{
				Microsoft.Win32.RegistryKey mykey = Microsoft.Win32.Registry.CurrentUser;
				mykey = mykey.OpenSubKey("ENVIRONMENT\\",true);	
				String alles = mykey.GetValue("CLASSPATH").ToString();
				char [] delim = {';'};
				// Empty pieces stay in splittedClass but are left out of the list, so the two are
				// not aligned when CLASSPATH holds ";;" or a trailing ';'.
				splittedClass = alles.Split(delim); // splitted classpath into entries
				foreach(String s in splittedClass)
				{
					if(s != null && s != "")
					{
						classPath.Items.Add(s); // added entries to listbox containing classpath entries
					}
				}
			}

			catch(Exception e)
			{
				MessageBox.Show("ERROR: " + e);
			}
		}

		/// <summary>
		/// Joins the non-empty pieces from splittedClass, so getClassPath must have run first. The
		/// loop sits outside the try block. For example, pieces a.jar and b.jar plus c.jar give
		/// "a.jar;b.jar;c.jar".
		/// </summary>
		private void setClassPath(String newPath) // add new classpath s to win2k/xp
		{
			String oldTxt = "";
			foreach(String s in splittedClass)
			{
				if(s != null && s != "")
					oldTxt += s + ";";
			}
			oldTxt += newPath;
			Microsoft.Win32.RegistryKey mykey = Microsoft.Win32.Registry.CurrentUser;
			mykey = mykey.OpenSubKey("ENVIRONMENT\\",true);
			try
			{
				mykey.SetValue("CLASSPATH",oldTxt);
				this.statusBarPanel1.Text = "CLASSPATH succesfully updated...";
				this.getClassPath();
			}
			catch(Exception e)
			{
				this.getClassPath();
				this.statusBarPanel1.Text = "SetEnvironmentVariable() call failed..." + e;
				MessageBox.Show("ERROR:" + e);
			}
			// The result is ignored, so the status message keeps no " - System updated" suffix.
			broadCastSettingChange();
		}
		/// <summary>
		/// Rebuilds from the list rows, dropping every row equal to the given text. There is no
		/// empty-row filter, and the result keeps a trailing ';': rows a.jar and b.jar with b.jar
		/// deleted become "a.jar;".
		/// </summary>
		private void deleteClassPath(String entryToDelete) // delete an entry from the classpath s - update win2k/xp variable
		{
			String deleteLess = ""; // string used to insert new s 
			foreach(String s in classPath.Items)
			{
				if(s != entryToDelete)
				{
					deleteLess += s + ";";
				}
			}
			Microsoft.Win32.RegistryKey mykey = Microsoft.Win32.Registry.CurrentUser;
			mykey = mykey.OpenSubKey("ENVIRONMENT\\",true);
			try
			{	
				mykey.SetValue("CLASSPATH",deleteLess);
				this.statusBarPanel1.Text = "CLASSPATH succesfully updated...";
			}
			catch(Exception e)
			{
				this.getClassPath();
				this.statusBarPanel1.Text = "SetEnvironmentVariable() call failed..." + e;
				MessageBox.Show("ERROR:" + e);
			}
			broadCastSettingChange();
		}

		public void modifyClassPath(String modified) // modification of classpath stings - update win2k/xp of modifications
		{
			if(this.classPath.SelectedIndex != - 1) // -1: no item selected 
			{
				String itemsLeft = "";
				for(int i = 0; i < classPath.Items.Count; i++) // get all the items, the modified one in place of the selected one - add them to string concatenated with ;
				{
					itemsLeft += ((i == this.classPath.SelectedIndex) ? modified : classPath.Items[i].ToString()) + ";";
				}
				// Unlike the path versions, empty entries are not filtered here. The new text takes
				// the selected entry's place.
				itemsLeft = itemsLeft.TrimEnd(';'); // NOW there is an updated classpath 
				Microsoft.Win32.RegistryKey regKey = Microsoft.Win32.Registry.CurrentUser;
				regKey = regKey.OpenSubKey("ENVIRONMENT\\",true);
				try
				{	
					
					regKey.SetValue("CLASSPATH",itemsLeft);
					this.statusBarPanel1.Text = "CLASSPATH succesfully updated...";
				}
				catch(Exception e)
				{
					this.getClassPath();
					this.statusBarPanel1.Text = "SetEnvironmentVariable() call failed..." + e;
					MessageBox.Show("ERROR:" + e);
				}
				if(broadCastSettingChange()) // tell applications of updates
					return;
			}
			else // no item selected !
			{
				DialogResult result = MessageBox.Show("Please highlight the entry you wish to modify above !","Highlight",MessageBoxButtons.OK,MessageBoxIcon.Information);
				if(result == DialogResult.OK)
					this.statusBarPanel1.Text = "Please highlight the entry you wish to modify above !";
			}
		}

		#endregion
		#region VARIABLES (Methods)

		/// <summary>
		/// Fills three controls in parallel, so index i in keyListBox, otherVarslistBox and
		/// listBoxVarValues always refers to the same registry value. The selection handlers depend
		/// on this alignment.
		/// </summary>
		private void getVariables() // get  other enviornment variables and add them to listboxes.. 
		{
			otherVarslistBox.Items.Clear(); // clear all listboxes
			listBoxVarValues.Items.Clear();
			keyListBox.Items.Clear();
			
			Microsoft.Win32.RegistryKey myKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("ENVIRONMENT\\");
			String[] s4 = myKey.GetValueNames();
			// Every named value under HKCU Environment is listed here, including PATH and
			// CLASSPATH.
			foreach(String s in s4) // se if anything else exist other than classpath... now we know that classpath is also a variable - do not print to UI
			{
				if(s != "" && s != null)
				{
					keyListBox.Items.Add(s);
					otherVarslistBox.Items.Add(s); // add variables found to cobboxes
					listBoxVarValues.Items.Add(myKey.GetValue(s).ToString());
					_variableArrayList.Add(myKey.GetValue(s).ToString()); // add to arraylist to hold info about variables  
				}
			}

			// Selecting the first item raises KeyList_selectedIndexChanged, which syncs the other
			// two lists. Items[0] needs at least one named value under the key.
			this.keyListBox.SelectedItem = keyListBox.Items[0]; // entry field containg default value for modification - selected index set to first item is own settings
			modifiedValueTxt.Text = listBoxVarValues.Items[0].ToString(); // entry field containing current value for first item

		}

		/// <summary>
		/// Clears the three lists first and leaves refilling them to WndProc, which runs
		/// getVariables because the caller sets editCurrent to VARIABLES. The value is written as a
		/// string under the given name.
		/// </summary>
		private void makeNewVariable(String key,String val) // method for making a new variable in environment
		{
			otherVarslistBox.Items.Clear();
			listBoxVarValues.Items.Clear();
			keyListBox.Items.Clear();

			Microsoft.Win32.RegistryKey myKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("ENVIRONMENT\\",true);
			myKey.CreateSubKey(key);
			myKey.SetValue(key,val);
			if(this.broadCastSettingChange())
				this.STATUS += " - System updated...";
			
		}

		/// <summary>
		/// /delete a variable from registry edit
		/// </summary>
		/// <param name="key">the variable to delete</param>
		/// <param name="val">the value of the key, used for error message</param>
		private void deleteVariable(String key, String val) // delete the variable from win2kxp
		{
			otherVarslistBox.Items.Clear(); // clear all ListBoxes
			listBoxVarValues.Items.Clear();
			keyListBox.Items.Clear();

			Microsoft.Win32.RegistryKey myKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("ENVIRONMENT\\",true);
			// The second argument makes a missing value throw instead of being ignored. The
			// exception is not caught here. The val parameter is not used in the body.
			myKey.DeleteValue(key,true);
			if(this.broadCastSettingChange())
				this.STATUS = "Succesfully deleted " + key;
			
		}
		/// <summary>
		/// Overwrites or creates the named value with the new text as a string. WndProc then
		/// reloads the lists if editCurrent is VARIABLES.
		/// </summary>
		private void modifyVariable(String keyName, String newValue) // set the variable value into win2k/xp
		{
			Microsoft.Win32.RegistryKey mykey = Microsoft.Win32.Registry.CurrentUser;
			mykey = mykey.OpenSubKey("ENVIRONMENT\\",true);
			mykey.SetValue(keyName,newValue);
			if(this.broadCastSettingChange())
				this.STATUS += " - System updated...";
			
		}

		#endregion
		#region Checking methods - for errors in registry (CLASSPATH, SYSTEMPATH)

		/// <summary>
		/// RegistryKey.GetValue returns null for an absent value, so this is a presence test. It
		/// does not check the value's contents.
		/// </summary>
		private bool hasClassPath() // check if the classpath variable is defined
		{
			Microsoft.Win32.RegistryKey mykey = Microsoft.Win32.Registry.CurrentUser;
			mykey = mykey.OpenSubKey("ENVIRONMENT\\",true);	
			object alles = mykey.GetValue("CLASSPATH");
			return alles != null;	
		}
		
		/// <summary>
		/// Opens the HKLM key read-only, so this check works without write access.
		/// </summary>
		private bool hasSystemPath() // check if system path has been defined
		{
			Microsoft.Win32.RegistryKey mykeyLm = Microsoft.Win32.Registry.LocalMachine;
			Microsoft.Win32.RegistryKey mykey2 = mykeyLm.OpenSubKey("SYSTEM\\CurrentControlSet\\Control\\Session Manager\\Environment");
			object alles = mykey2.GetValue("Path");
			return alles != null;	
		}
		private bool hasUserPath() // check if user path has been defined
		{
			Microsoft.Win32.RegistryKey mykey = Microsoft.Win32.Registry.CurrentUser;
			mykey = mykey.OpenSubKey("ENVIRONMENT\\",true);		
			object alles = mykey.GetValue("PATH");
			return alles != null;
		}
		#endregion

		#region Events

		private void Form1_Load(object sender, System.EventArgs e) // executed as form opens...
		{
			// Load order matters: the loaders fill the fields that writeEntriesTofile reads at the
			// end of this method. The system path is loaded because the System radio button starts
			// checked.
			getVariables();
			if(hasClassPath())
				getClassPath();
			else
			{
				// The placeholder text becomes a list row, and a later selection of it sets
				// editCurrent to CLASSPATH.
				classPath.Items.Add("No entry found for variable CLASSPATH....");
				STATUS = "No entry found for variable CLASSPATH....";
			}
			if(hasSystemPath())
				getSystemPath();
			else
			{
				pathBox.Items.Add("No entry found for variable System path...");
				STATUS = "No entry found for variable System path...";
			}
			this.radioButtonSystem.Select();
			Microsoft.Win32.RegistryKey mykey;

			mykey = Microsoft.Win32.Registry.CurrentUser;
			mykey = mykey.OpenSubKey("ENVIRONMENT\\",true);
			if(mykey == null)
			{
				DialogResult result = MessageBox.Show("You dont have the required registry entries (HKEY_CURRENT_USER \\ Environment) - program will exit!","Disaster",MessageBoxButtons.OK,MessageBoxIcon.Error);
				if(result == DialogResult.OK)
				{
					this.Close();
					this.Dispose();
				}
			}

			// This matches the checked System radio button, so the first broadcast after load
			// reloads the system path list.
			editCurrent = PathGui.editEnum.SYSTEMPATH.ToString(); // enumeration used to seperate between path and classpath as register is the same...
			this.writeEntriesTofile();
			// The "Modify selected" group stays disabled until a row is selected on the Path or
			// Classpath tab.
			this.groupBox1.Enabled = false;
		}
			
		private void KeyList_selectedIndexChanged(object sender, System.EventArgs e) // when an item is selected in "Modify a envarible"
		{																			// set the entries of itembox, listbox, modifled and modify textfields
			this.STATUS = "Modify item ?";
			// Setting a list's index to the value it already has raises no event, so the mutual
			// updates between the three controls stop after one round.
			this.otherVarslistBox.SelectedIndex = keyListBox.SelectedIndex;
			this.listBoxVarValues.SelectedIndex = keyListBox.SelectedIndex;
			modifiedValueTxt.Text = listBoxVarValues.Items[this.keyListBox.SelectedIndex].ToString();
		}

		private void pathBox_SelectedIndexChanged(object sender, System.EventArgs e)  // when an item is selected in "Path" tabpage
		{		
			// Any selection enables the bottom group and loads the selected text into modifySelTxt
			// for the Set and Delete buttons.
			this.button1.Enabled = true;
			this.modifySelTxt.Enabled = true;
			this.groupBox1.Enabled = true;
			if(radioButtonCurrent.Checked) // check if user radiobutton is selected
			{
				try
				{
					// The selected list item is used directly. getPath leaves empty pieces out of
					// the list but keeps them in splitted, so splitted is not indexed here.
					modifySelTxt.Text = Convert.ToString(this.pathBox.SelectedItem); // get the min textfield to contain what has been selected
					STATUS = "Modify item ?";
					editCurrent = PathGui.editEnum.PATH.ToString(); // tell program its about PATH thats been changed
				}
				catch(IndexOutOfRangeException ie)
				{
					STATUS = "Index out of range: " + ie;
					MessageBox.Show(ie.ToString());
				}
			}
			if(radioButtonSystem.Checked) // check if systempath has been selected
			{
				try
				{
					// The system list mirrors _splittedSystemPath one-to-one, so the selected
					// index is used as an array index. An index outside the array lands in the
					// catch below.
					modifySelTxt.Text = _splittedSystemPath[this.pathBox.SelectedIndex];
					this.STATUS = "Modify item ?";
							
					editCurrent = PathGui.editEnum.SYSTEMPATH.ToString();
					
				}
				catch(IndexOutOfRangeException ie)
				{
					STATUS = "Index out of range: " + ie;
					MessageBox.Show(ie.ToString());
				}
			}
		}

		private void classPath_SelectedIndexChanged(object sender, System.EventArgs e) // when an item is selected on "classpath" tabpage
		{
			this.button1.Enabled = true;
			this.modifySelTxt.Enabled = true;
			this.groupBox1.Enabled = true;
			// The Classpath tab has a single list, so any selection there sets the mode to
			// CLASSPATH, whichever path radio button is checked.
			editCurrent = PathGui.editEnum.CLASSPATH.ToString(); // change editCurrentvariable to be used for setting classpath 
			modifySelTxt.Text = Convert.ToString(this.classPath.SelectedItem); // set the value to be edited into modify textfield
			STATUS = "Modify item ?";
		}

		private void button_addPathClicked(object sender, System.EventArgs e) // when the "Add path" button is clicked
		{
			// The wait cursor is reset in WndProc when the broadcast arrives.
			this.Cursor = Cursors.WaitCursor;
			String txt = textBoxNewPath.Text;
			// The radio button, not editCurrent, decides which variable receives the new entry.
			if(this.radioButtonCurrent.Checked) // add a path element to user path
				setPath(txt);
			else // add a path element to system path
				setSystemPath(txt);
			textBoxNewPath.Text = ""; // clear textbox for new entries 

		}

		private void button_addClassPath(object sender, System.EventArgs e) // when the "Add classpath" button is clicked - add entry to classpath
		{
			this.Cursor = Cursors.WaitCursor;
			// Set before writing, so the broadcast handled by WndProc reloads the classpath list.
			this.editCurrent = PathGui.editEnum.CLASSPATH.ToString(); // upadte the current variabel to be CLASSPATH
			String txt = classPathTxt.Text;
			setClassPath(txt);
			this.classPathTxt.Text = "";
		}
		private void otherVarslistBox_SelectedIndexChanged(object sender, System.EventArgs e) // when an entry is selected in "Other variables"
		{
			this.editCurrent = PathGui.editEnum.VARIABLES.ToString();
			this.listBoxVarValues.SelectedIndex = this.otherVarslistBox.SelectedIndex;
			this.keyListBox.SelectedIndex = this.otherVarslistBox.SelectedIndex;
		}

		private void button1_Click(object sender, System.EventArgs e) // update the path/classpath variable in win2k/winxp registry file
		{
			this.Cursor = Cursors.WaitCursor;
			// Exactly one branch can match. When editCurrent is VARIABLES or empty, nothing is
			// written and the wait cursor is not reset.
			if(editCurrent == PathGui.editEnum.PATH.ToString()) // is the current editvariable set to PATH ?
				modifyPath(modifySelTxt.Text);
			if(editCurrent == PathGui.editEnum.CLASSPATH.ToString()) // is the current editvariable set to CLASSPATH ?
				modifyClassPath(modifySelTxt.Text);
			if(editCurrent == PathGui.editEnum.SYSTEMPATH.ToString()) // is the current editvariable set to system ?
				modifySystemPath(modifySelTxt.Text);
			
		}

		private void tabControl1_SelectedIndexChanged(object sender, System.EventArgs e) // when a tab page changes 
		{
			// Switching tabs clears and disables the edit group, so text from one variable cannot
			// be applied to another.
			this.button1.Enabled = false;
			this.modifySelTxt.Enabled = false;
			this.groupBox1.Enabled = false;
			modifySelTxt.Text = "";
			// user does not have CLASSPATH variable...
			if(tabControl1.SelectedTab == tabPageClassPath) 
			{
				if(hasClassPath())
				{
					getClassPath();
				}
				else
				{
					// When CLASSPATH is missing, the user is sent to the "Other variables" tab to
					// create it.
					MessageBox.Show("Please initialize CLASSPATH under other variables - one entry at a time!");
					tabControl1.SelectedTab = tabPageOthers;
					STATUS = "Please initialize CLASSPATH under other variables - one entry at a time!";
				}

			}
		}

		private void radioButtonSystem_Click(object sender, System.EventArgs e) // is the system path variable selected to work with ?
		{
			this.radioButtonCurrent.Checked = false;
			this.radioButtonSystem.Checked = true;
			editCurrent = PathGui.editEnum.SYSTEMPATH.ToString();
			getSystemPath(); // get the sytem path into pathbox and array
			this.labelPathSetting.Text = "HKEY_LOCAL_MACHINE \\SYSTEM \\CurrentControlSet \\ Control \\ Session Manager \\ Environment";
				
		}

		private void radioButtonCurrent_Click(object sender, System.EventArgs e) // if the user path variabel is selected from LocaleMachine
		{
			// Only switches modes when HKCU has a PATH value, because getPath would throw without
			// one.
			if(hasUserPath()) // variable present ?
			{
				this.radioButtonCurrent.Checked = true;
				editCurrent = PathGui.editEnum.PATH.ToString();
				this.radioButtonSystem.Checked = false;
				getPath(); // get the path into pathbox and array
				this.labelPathSetting.Text = "HKEY_CURRENT_USER \\ Environment";
			}
			else // variable is not set on HKEY_CURRENT_USER
			{
				pathBox.Items.Clear(); 
				pathBox.Items.Add("No entries under HKEY_CURRENT_USER \\ Environment named path....");
				this.STATUS = "No entries under HKEY_CURRENT_USER \\ Environment named path....";
				radioButtonCurrent.Checked = false;
				// Moves focus back to the System button. editCurrent is left unchanged.
				this.radioButtonSystem.Select();
				MessageBox.Show("You must set the User path under variables before you can use this entry!");
				return;
			}
		}

		private void buttonDelete_Click(object sender, System.EventArgs e) // check what variable is currently being worked with,delete item
		{
			this.Cursor = Cursors.WaitCursor;
			// Deletion matches by the text in modifySelTxt, not by the selected index. If that
			// text is edited first, the rows equal to the edited text are removed, and an
			// unmatched text rewrites the variable unchanged.
			if(editCurrent == PathGui.editEnum.PATH.ToString()) // is the current editvariable set to PATH ?
				deletePathString(this.modifySelTxt.Text);
			if(editCurrent == PathGui.editEnum.SYSTEMPATH.ToString())
				deleteSystemPathString(this.modifySelTxt.Text);
			if(editCurrent == PathGui.editEnum.CLASSPATH.ToString()) // is the current editvariable set to CLASSPATH ?
				deleteClassPath(this.modifySelTxt.Text);
			this.modifySelTxt.Text = "";
		}

		private void listBox1_SelectedIndexChanged(object sender, System.EventArgs e) // when a value in "Enviornment variables listbox is selected..
		{
			otherVarslistBox.SelectedIndex = listBoxVarValues.SelectedIndex;
			keyListBox.SelectedIndex = listBoxVarValues.SelectedIndex;
		}

		private void modifyVarBut_Click(object sender, System.EventArgs e) // click add the the "modify" button...
		{
			this.Cursor = Cursors.WaitCursor;
			editCurrent = PathGui.editEnum.VARIABLES.ToString();
			String modVal = this.modifiedValueTxt.Text;
			// SelectedItem is null when nothing is selected in the combo box, and ToString then
			// throws.
			String Key = keyListBox.SelectedItem.ToString();
			modifyVariable(Key,modVal);
			// The edit fields go back to the first variable after the write.
			this.modifiedValueTxt.Text = listBoxVarValues.Items[0].ToString(); // set the modifying value to own default value
			this.keyListBox.SelectedItem = keyListBox.Items[0]; // set current variablecombobox to default value for modification..
		}

		private void modifiedValueTxt_TextChanged(object sender, System.EventArgs e)
		{
		}

		private void addValueBut_Click(object sender, System.EventArgs e) // click add the the "Add new variable" button...
		{
			this.Cursor = Cursors.WaitCursor;
			editCurrent = PathGui.editEnum.VARIABLES.ToString(); // needed for refreshing other variables in getVariables
			this.makeNewVariable(newVarNameTxt.Text,newVarValueTxt.Text);

		}

		private void buttonDeleteVariable_Click(object sender, System.EventArgs e) // click add the the "Delete variable" button...
		{
			this.Cursor = Cursors.WaitCursor;
			editCurrent = PathGui.editEnum.VARIABLES.ToString(); // needed for refreshing other variables in getVariables
			// Deletes the variable selected in the combo box. The value text passed in is not used
			// by deleteVariable.
			deleteVariable(keyListBox.SelectedItem.ToString(), this.newVarValueTxt.Text); // remember, val is just used for error
		}

		private void buttonOpenPath_Click(object sender, System.EventArgs e) // open backup file in notepad 
		{
			Process pro = new Process(); // start shell command from program
			// The backup name is relative, so Notepad opens it relative to the directory it starts
			// in.
			pro.StartInfo.FileName = "Notepad"; // shell command to start 
			pro.StartInfo.Arguments = this._backupTxt; // parameter for notepad.exe is filename
			pro.Start(); // start notepad.exe
		}

		private void buttonClearLog_Click(object sender, System.EventArgs e) // click the "clear backupfile..
		{
			FileInfo fi = new FileInfo(this._backupTxt);
			// CreateText creates the file, replacing any existing one with an empty file, which
			// discards the whole backup history.
			fi.CreateText(); // clear the file
			this.STATUS = "Backup file cleared...";
		}

		#endregion

}
}
