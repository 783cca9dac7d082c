/*
 * A small plain-text editor window that puts a rich text box under a menu bar, a toolbar and a
 * right-click menu. Its commands clear, open, save and print the text, cut, copy and paste, set
 * the font and color, show or hide a status bar and open a Form2 window. InitializeComponent
 * creates the controls and assigns them through properties whose setters attach most Click
 * handlers. The constructor then adds the shared handlers, so it must call InitializeComponent
 * first. Every command works on RichTextBox1, and printing also uses printedChars to carry its
 * position from one page to the next.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;


namespace NotepadApplication2
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public class Form1 : Form
	{
		
		//Form overrides dispose to clean up the component list.
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// The finally block makes base.Dispose run even when disposing the container throws;
			// ContextMenuStrip1 is the component created with that container here.
			try {
				// components stays null if InitializeComponent never ran, and when disposing is
				// false the managed components are left to their own finalization.
				if (disposing && components != null) {
					components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}
		
		//Required by the Windows Form Designer
		private System.ComponentModel.IContainer components;
		
		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			ComponentResourceManager resources = new ComponentResourceManager(typeof(Form1));
			this.MenuStrip1 = new MenuStrip();
			this.FileToolStripMenuItem = new ToolStripMenuItem();
			this.NewToolStripMenuItem = new ToolStripMenuItem();
			this.OpenToolStripMenuItem = new ToolStripMenuItem();
			this.SaveToolStripMenuItem = new ToolStripMenuItem();
			this.PrintToolStripMenuItem = new ToolStripMenuItem();
			this.ExitToolStripMenuItem = new ToolStripMenuItem();
			this.EditToolStripMenuItem = new ToolStripMenuItem();
			this.CutToolStripMenuItem = new ToolStripMenuItem();
			this.CopyToolStripMenuItem = new ToolStripMenuItem();
			this.PasteToolStripMenuItem = new ToolStripMenuItem();
			this.FormatToolStripMenuItem = new ToolStripMenuItem();
			this.FontToolStripMenuItem = new ToolStripMenuItem();
			this.ColorToolStripMenuItem = new ToolStripMenuItem();
			this.ViewToolStripMenuItem = new ToolStripMenuItem();
			this.StatusbarToolStripMenuItem = new ToolStripMenuItem();
			this.RichTextBox1 = new RichTextBox();
			this.OpenFileDialog1 = new OpenFileDialog();
			this.SaveFileDialog1 = new SaveFileDialog();
			this.FontDialog1 = new FontDialog();
			this.ColorDialog1 = new ColorDialog();
			this.PrintDialog1 = new PrintDialog();
			this.PrintDocument1 = new System.Drawing.Printing.PrintDocument();
			this.StatusStrip1 = new StatusStrip();
			this.ToolStripStatusLabel1 = new ToolStripStatusLabel();
			this.ToolStrip1 = new ToolStrip();
			this.NewToolStripButton = new ToolStripButton();
			this.OpenToolStripButton = new ToolStripButton();
			this.SaveToolStripButton = new ToolStripButton();
			this.PrintToolStripButton = new ToolStripButton();
			this.toolStripSeparator = new ToolStripSeparator();
			this.CutToolStripButton = new ToolStripButton();
			this.CopyToolStripButton = new ToolStripButton();
			this.PasteToolStripButton = new ToolStripButton();
			this.toolStripSeparator1 = new ToolStripSeparator();
			this.HelpToolStripButton = new ToolStripButton();
			this.ContextMenuStrip1 = new ContextMenuStrip(this.components);
			this.CutToolStripMenuItem1 = new ToolStripMenuItem();
			this.CopyToolStripMenuItem1 = new ToolStripMenuItem();
			this.PasteToolStripMenuItem1 = new ToolStripMenuItem();
			this.Form2ToolStripMenuItem = new ToolStripMenuItem();
			this.MenuStrip1.SuspendLayout();
			this.StatusStrip1.SuspendLayout();
			this.ToolStrip1.SuspendLayout();
			this.ContextMenuStrip1.SuspendLayout();
			this.SuspendLayout();
			// 
			// MenuStrip1
			// 
			this.MenuStrip1.Items.AddRange(new ToolStripItem[] {
				this.FileToolStripMenuItem,
				this.EditToolStripMenuItem,
				this.FormatToolStripMenuItem,
				this.ViewToolStripMenuItem
			});
			this.MenuStrip1.Location = new Point(0, 0);
			this.MenuStrip1.Name = "MenuStrip1";
			this.MenuStrip1.Size = new Size(284, 24);
			this.MenuStrip1.TabIndex = 0;
			this.MenuStrip1.Text = "MenuStrip1";
			// 
			// FileToolStripMenuItem
			// 
			this.FileToolStripMenuItem.DropDownItems.AddRange(new ToolStripItem[] {
				this.NewToolStripMenuItem,
				this.OpenToolStripMenuItem,
				this.SaveToolStripMenuItem,
				this.PrintToolStripMenuItem,
				this.ExitToolStripMenuItem
			});
			this.FileToolStripMenuItem.Name = "FileToolStripMenuItem";
			this.FileToolStripMenuItem.Size = new Size(37, 20);
			this.FileToolStripMenuItem.Text = "&File";
			// 
			// NewToolStripMenuItem
			// 
			this.NewToolStripMenuItem.Name = "NewToolStripMenuItem";
			this.NewToolStripMenuItem.ShortcutKeys = (Keys)(Keys.Control | Keys.N);
			this.NewToolStripMenuItem.Size = new Size(146, 22);
			this.NewToolStripMenuItem.Text = "New";
			// 
			// OpenToolStripMenuItem
			// 
			this.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem";
			this.OpenToolStripMenuItem.ShortcutKeys = (Keys)(Keys.Control | Keys.O);
			this.OpenToolStripMenuItem.Size = new Size(146, 22);
			this.OpenToolStripMenuItem.Text = "Open";
			// 
			// SaveToolStripMenuItem
			// 
			this.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem";
			this.SaveToolStripMenuItem.ShortcutKeys = (Keys)(Keys.Control | Keys.S);
			this.SaveToolStripMenuItem.Size = new Size(146, 22);
			this.SaveToolStripMenuItem.Text = "Save";
			// 
			// PrintToolStripMenuItem
			// 
			this.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem";
			this.PrintToolStripMenuItem.ShortcutKeys = (Keys)(Keys.Control | Keys.P);
			this.PrintToolStripMenuItem.Size = new Size(146, 22);
			this.PrintToolStripMenuItem.Text = "Print";
			// 
			// ExitToolStripMenuItem
			// 
			this.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem";
			this.ExitToolStripMenuItem.Size = new Size(146, 22);
			this.ExitToolStripMenuItem.Text = "Exit";
			// 
			// EditToolStripMenuItem
			// 
			this.EditToolStripMenuItem.DropDownItems.AddRange(new ToolStripItem[] {
				this.CutToolStripMenuItem,
				this.CopyToolStripMenuItem,
				this.PasteToolStripMenuItem
			});
			this.EditToolStripMenuItem.Name = "EditToolStripMenuItem";
			this.EditToolStripMenuItem.Size = new Size(39, 20);
			this.EditToolStripMenuItem.Text = "&Edit";
			// 
			// CutToolStripMenuItem
			// 
			this.CutToolStripMenuItem.Name = "CutToolStripMenuItem";
			this.CutToolStripMenuItem.Size = new Size(102, 22);
			this.CutToolStripMenuItem.Text = "Cut";
			// 
			// CopyToolStripMenuItem
			// 
			this.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem";
			this.CopyToolStripMenuItem.Size = new Size(102, 22);
			this.CopyToolStripMenuItem.Text = "Copy";
			// 
			// PasteToolStripMenuItem
			// 
			this.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem";
			this.PasteToolStripMenuItem.Size = new Size(102, 22);
			this.PasteToolStripMenuItem.Text = "Paste";
			// 
			// FormatToolStripMenuItem
			// 
			this.FormatToolStripMenuItem.DropDownItems.AddRange(new ToolStripItem[] {
				this.FontToolStripMenuItem,
				this.ColorToolStripMenuItem,
				this.Form2ToolStripMenuItem
			});
			this.FormatToolStripMenuItem.Name = "FormatToolStripMenuItem";
			this.FormatToolStripMenuItem.Size = new Size(57, 20);
			this.FormatToolStripMenuItem.Text = "Format";
			// 
			// FontToolStripMenuItem
			// 
			this.FontToolStripMenuItem.Name = "FontToolStripMenuItem";
			this.FontToolStripMenuItem.Size = new Size(103, 22);
			this.FontToolStripMenuItem.Text = "Font";
			// 
			// ColorToolStripMenuItem
			// 
			this.ColorToolStripMenuItem.Name = "ColorToolStripMenuItem";
			this.ColorToolStripMenuItem.Size = new Size(103, 22);
			this.ColorToolStripMenuItem.Text = "Color";
			// 
			// ViewToolStripMenuItem
			// 
			this.ViewToolStripMenuItem.DropDownItems.AddRange(new ToolStripItem[] { this.StatusbarToolStripMenuItem });
			this.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem";
			this.ViewToolStripMenuItem.Size = new Size(44, 20);
			this.ViewToolStripMenuItem.Text = "View";
			// 
			// StatusbarToolStripMenuItem
			// 
			this.StatusbarToolStripMenuItem.Name = "StatusbarToolStripMenuItem";
			this.StatusbarToolStripMenuItem.Size = new Size(152, 22);
			this.StatusbarToolStripMenuItem.Text = "Statusbar";
			// 
			// RichTextBox1
			// 
			this.RichTextBox1.ContextMenuStrip = this.ContextMenuStrip1;
			this.RichTextBox1.Location = new Point(0, 52);
			this.RichTextBox1.Name = "RichTextBox1";
			this.RichTextBox1.Size = new Size(284, 210);
			this.RichTextBox1.TabIndex = 1;
			this.RichTextBox1.Text = "";
			// 
			// OpenFileDialog1
			// 
			this.OpenFileDialog1.FileName = "OpenFileDialog1";
			// 
			// PrintDialog1
			// 
			this.PrintDialog1.UseEXDialog = true;
			// 
			// StatusStrip1
			// 
			this.StatusStrip1.Items.AddRange(new ToolStripItem[] { this.ToolStripStatusLabel1 });
			this.StatusStrip1.Location = new Point(0, 240);
			this.StatusStrip1.Name = "StatusStrip1";
			this.StatusStrip1.Size = new Size(284, 22);
			this.StatusStrip1.TabIndex = 2;
			this.StatusStrip1.Text = "StatusStrip1";
			// 
			// ToolStripStatusLabel1
			// 
			this.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1";
			this.ToolStripStatusLabel1.Size = new Size(56, 17);
			this.ToolStripStatusLabel1.Text = "StatusBar";
			// 
			// ToolStrip1
			// 
			this.ToolStrip1.Items.AddRange(new ToolStripItem[] {
				this.NewToolStripButton,
				this.OpenToolStripButton,
				this.SaveToolStripButton,
				this.PrintToolStripButton,
				this.toolStripSeparator,
				this.CutToolStripButton,
				this.CopyToolStripButton,
				this.PasteToolStripButton,
				this.toolStripSeparator1,
				this.HelpToolStripButton
			});
			this.ToolStrip1.Location = new Point(0, 24);
			this.ToolStrip1.Name = "ToolStrip1";
			this.ToolStrip1.Size = new Size(284, 25);
			this.ToolStrip1.TabIndex = 3;
			this.ToolStrip1.Text = "ToolStrip1";
			// 
			// NewToolStripButton
			// 
			this.NewToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image;
			this.NewToolStripButton.Image = (Image)resources.GetObject("NewToolStripButton.Image");
			this.NewToolStripButton.ImageTransparentColor = Color.Magenta;
			this.NewToolStripButton.Name = "NewToolStripButton";
			this.NewToolStripButton.Size = new Size(23, 22);
			this.NewToolStripButton.Text = "&New";
			// 
			// OpenToolStripButton
			// 
			this.OpenToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image;
			this.OpenToolStripButton.Image = (Image)resources.GetObject("OpenToolStripButton.Image");
			this.OpenToolStripButton.ImageTransparentColor = Color.Magenta;
			this.OpenToolStripButton.Name = "OpenToolStripButton";
			this.OpenToolStripButton.Size = new Size(23, 22);
			this.OpenToolStripButton.Text = "&Open";
			// 
			// SaveToolStripButton
			// 
			this.SaveToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image;
			this.SaveToolStripButton.Image = (Image)resources.GetObject("SaveToolStripButton.Image");
			this.SaveToolStripButton.ImageTransparentColor = Color.Magenta;
			this.SaveToolStripButton.Name = "SaveToolStripButton";
			this.SaveToolStripButton.Size = new Size(23, 22);
			this.SaveToolStripButton.Text = "&Save";
			// 
			// PrintToolStripButton
			// 
			this.PrintToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image;
			this.PrintToolStripButton.Image = (Image)resources.GetObject("PrintToolStripButton.Image");
			this.PrintToolStripButton.ImageTransparentColor = Color.Magenta;
			this.PrintToolStripButton.Name = "PrintToolStripButton";
			this.PrintToolStripButton.Size = new Size(23, 22);
			this.PrintToolStripButton.Text = "&Print";
			// 
			// toolStripSeparator
			// 
			this.toolStripSeparator.Name = "toolStripSeparator";
			this.toolStripSeparator.Size = new Size(6, 25);
			// 
			// CutToolStripButton
			// 
			this.CutToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image;
			this.CutToolStripButton.Image = (Image)resources.GetObject("CutToolStripButton.Image");
			this.CutToolStripButton.ImageTransparentColor = Color.Magenta;
			this.CutToolStripButton.Name = "CutToolStripButton";
			this.CutToolStripButton.Size = new Size(23, 22);
			this.CutToolStripButton.Text = "C&ut";
			// 
			// CopyToolStripButton
			// 
			this.CopyToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image;
			this.CopyToolStripButton.Image = (Image)resources.GetObject("CopyToolStripButton.Image");
			this.CopyToolStripButton.ImageTransparentColor = Color.Magenta;
			this.CopyToolStripButton.Name = "CopyToolStripButton";
			this.CopyToolStripButton.Size = new Size(23, 22);
			this.CopyToolStripButton.Text = "&Copy";
			// 
			// PasteToolStripButton
			// 
			this.PasteToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image;
			this.PasteToolStripButton.Image = (Image)resources.GetObject("PasteToolStripButton.Image");
			this.PasteToolStripButton.ImageTransparentColor = Color.Magenta;
			this.PasteToolStripButton.Name = "PasteToolStripButton";
			this.PasteToolStripButton.Size = new Size(23, 22);
			this.PasteToolStripButton.Text = "&Paste";
			// 
			// toolStripSeparator1
			// 
			this.toolStripSeparator1.Name = "toolStripSeparator1";
			this.toolStripSeparator1.Size = new Size(6, 25);
			// 
			// HelpToolStripButton
			// 
			this.HelpToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image;
			this.HelpToolStripButton.Image = (Image)resources.GetObject("HelpToolStripButton.Image");
			this.HelpToolStripButton.ImageTransparentColor = Color.Magenta;
			this.HelpToolStripButton.Name = "HelpToolStripButton";
			this.HelpToolStripButton.Size = new Size(23, 22);
			this.HelpToolStripButton.Text = "He&lp";
			// 
			// ContextMenuStrip1
			// 
			this.ContextMenuStrip1.Items.AddRange(new ToolStripItem[] {
				this.CutToolStripMenuItem1,
				this.CopyToolStripMenuItem1,
				this.PasteToolStripMenuItem1
			});
			this.ContextMenuStrip1.Name = "ContextMenuStrip1";
			this.ContextMenuStrip1.Size = new Size(103, 70);
			// 
			// CutToolStripMenuItem1
			// 
			this.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1";
			this.CutToolStripMenuItem1.Size = new Size(152, 22);
			this.CutToolStripMenuItem1.Text = "Cut";
			// 
			// CopyToolStripMenuItem1
			// 
			this.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1";
			this.CopyToolStripMenuItem1.Size = new Size(152, 22);
			this.CopyToolStripMenuItem1.Text = "Copy";
			// 
			// PasteToolStripMenuItem1
			// 
			this.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1";
			this.PasteToolStripMenuItem1.Size = new Size(152, 22);
			this.PasteToolStripMenuItem1.Text = "Paste";
			// 
			// Form2ToolStripMenuItem
			// 
			this.Form2ToolStripMenuItem.Name = "Form2ToolStripMenuItem";
			this.Form2ToolStripMenuItem.Size = new Size(152, 22);
			this.Form2ToolStripMenuItem.Text = "form2";
			// 
			// Form1
			// 
			this.AutoScaleDimensions = new SizeF(6, 13);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(284, 262);
			this.Controls.Add(this.ToolStrip1);
			this.Controls.Add(this.StatusStrip1);
			this.Controls.Add(this.RichTextBox1);
			this.Controls.Add(this.MenuStrip1);
			this.MainMenuStrip = this.MenuStrip1;
			this.Name = "Form1";
			this.Text = "Form1";
			this.MenuStrip1.ResumeLayout(false);
			this.MenuStrip1.PerformLayout();
			this.StatusStrip1.ResumeLayout(false);
			this.StatusStrip1.PerformLayout();
			this.ToolStrip1.ResumeLayout(false);
			this.ToolStrip1.PerformLayout();
			this.ContextMenuStrip1.ResumeLayout(false);
			this.ResumeLayout(false);
			this.PerformLayout();
		}

		/// <summary>
		/// Controls that need no handler, or get theirs in the constructor, keep plain
		/// auto-properties.
		/// </summary>
		internal virtual MenuStrip MenuStrip1 { get; set; }
		internal virtual ToolStripMenuItem FileToolStripMenuItem { get; set; }
		/// <summary>
		/// Setting this property moves the Click handler from the old item to the new one, so the
		/// assignment in InitializeComponent is what wires New, and a replaced item stops raising
		/// it.
		/// </summary>
		internal virtual ToolStripMenuItem NewToolStripMenuItem
		{
			get { return _NewToolStripMenuItem; }
			set
			{
				// On the first assignment the field is still null, so there is nothing to detach.
				if (_NewToolStripMenuItem != null) {
					_NewToolStripMenuItem.Click -= NewToolStripMenuItem_Click;
				}
				_NewToolStripMenuItem = value;
				if (_NewToolStripMenuItem != null) {
					_NewToolStripMenuItem.Click += NewToolStripMenuItem_Click;
				}
			}
		}
		private ToolStripMenuItem _NewToolStripMenuItem;

		/// <summary>
		/// Same detach-then-attach pattern; the constructor also hooks this handler to the toolbar
		/// Open button.
		/// </summary>
		internal virtual ToolStripMenuItem OpenToolStripMenuItem
		{
			get { return _OpenToolStripMenuItem; }
			set
			{
				if (_OpenToolStripMenuItem != null) {
					_OpenToolStripMenuItem.Click -= OpenToolStripMenuItem_Click;
				}
				_OpenToolStripMenuItem = value;
				if (_OpenToolStripMenuItem != null) {
					_OpenToolStripMenuItem.Click += OpenToolStripMenuItem_Click;
				}
			}
		}
		private ToolStripMenuItem _OpenToolStripMenuItem;

		internal virtual ToolStripMenuItem SaveToolStripMenuItem
		{
			get { return _SaveToolStripMenuItem; }
			set
			{
				if (_SaveToolStripMenuItem != null) {
					_SaveToolStripMenuItem.Click -= SaveToolStripMenuItem_Click;
				}
				_SaveToolStripMenuItem = value;
				if (_SaveToolStripMenuItem != null) {
					_SaveToolStripMenuItem.Click += SaveToolStripMenuItem_Click;
				}
			}
		}
		private ToolStripMenuItem _SaveToolStripMenuItem;
		internal virtual ToolStripMenuItem PrintToolStripMenuItem
		{
			get { return _PrintToolStripMenuItem; }
			set
			{
				if (_PrintToolStripMenuItem != null) {
					_PrintToolStripMenuItem.Click -= PrintToolStripMenuItem_Click;
				}
				_PrintToolStripMenuItem = value;
				if (_PrintToolStripMenuItem != null) {
					_PrintToolStripMenuItem.Click += PrintToolStripMenuItem_Click;
				}
			}
		}
		private ToolStripMenuItem _PrintToolStripMenuItem;

		/// <summary>
		/// Exit gets its handler in the constructor rather than in a setter.
		/// </summary>
		internal virtual ToolStripMenuItem ExitToolStripMenuItem { get; set; }
		internal virtual ToolStripMenuItem EditToolStripMenuItem { get; set; }
		/// <summary>
		/// The Edit menu items are hooked in the constructor to the context-menu handlers.
		/// </summary>
		internal virtual ToolStripMenuItem CutToolStripMenuItem { get; set; }
		internal virtual ToolStripMenuItem CopyToolStripMenuItem { get; set; }
		internal virtual ToolStripMenuItem PasteToolStripMenuItem { get; set; }
		internal virtual ToolStripMenuItem FormatToolStripMenuItem { get; set; }
		internal virtual ToolStripMenuItem FontToolStripMenuItem
		{
			get { return _FontToolStripMenuItem; }
			set
			{
				if (_FontToolStripMenuItem != null) {
					_FontToolStripMenuItem.Click -= FontToolStripMenuItem_Click;
				}
				_FontToolStripMenuItem = value;
				if (_FontToolStripMenuItem != null) {
					_FontToolStripMenuItem.Click += FontToolStripMenuItem_Click;
				}
			}
		}
		private ToolStripMenuItem _FontToolStripMenuItem;

		internal virtual ToolStripMenuItem ColorToolStripMenuItem
		{
			get { return _ColorToolStripMenuItem; }
			set
			{
				if (_ColorToolStripMenuItem != null) {
					_ColorToolStripMenuItem.Click -= ColorToolStripMenuItem_Click;
				}
				_ColorToolStripMenuItem = value;
				if (_ColorToolStripMenuItem != null) {
					_ColorToolStripMenuItem.Click += ColorToolStripMenuItem_Click;
				}
			}
		}
		private ToolStripMenuItem _ColorToolStripMenuItem;
		internal virtual ToolStripMenuItem ViewToolStripMenuItem { get; set; }
		internal virtual ToolStripMenuItem StatusbarToolStripMenuItem
		{
			get { return _StatusbarToolStripMenuItem; }
			set
			{
				if (_StatusbarToolStripMenuItem != null) {
					_StatusbarToolStripMenuItem.Click -= StatusbarToolStripMenuItem_Click;
				}
				_StatusbarToolStripMenuItem = value;
				if (_StatusbarToolStripMenuItem != null) {
					_StatusbarToolStripMenuItem.Click += StatusbarToolStripMenuItem_Click;
				}
			}
		}
		private ToolStripMenuItem _StatusbarToolStripMenuItem;
		/// <summary>
		/// Holds the whole document; every command below reads or changes this control.
		/// </summary>
		internal virtual RichTextBox RichTextBox1 { get; set; }
		internal virtual OpenFileDialog OpenFileDialog1 { get; set; }
		internal virtual SaveFileDialog SaveFileDialog1 { get; set; }
		internal virtual FontDialog FontDialog1 { get; set; }
		internal virtual ColorDialog ColorDialog1 { get; set; }
		internal virtual PrintDialog PrintDialog1 { get; set; }
		internal virtual System.Drawing.Printing.PrintDocument PrintDocument1 { get; set; }
		internal virtual StatusStrip StatusStrip1 { get; set; }
		internal virtual ToolStripStatusLabel ToolStripStatusLabel1 { get; set; }
		internal virtual ToolStrip ToolStrip1 { get; set; }
		/// <summary>
		/// This button has its own handler, which does the same as the New menu item.
		/// </summary>
		internal virtual ToolStripButton NewToolStripButton
		{
			get { return _NewToolStripButton; }
			set
			{
				if (_NewToolStripButton != null) {
					_NewToolStripButton.Click -= NewToolStripButton_Click;
				}
				_NewToolStripButton = value;
				if (_NewToolStripButton != null) {
					_NewToolStripButton.Click += NewToolStripButton_Click;
				}
			}
		}
		private ToolStripButton _NewToolStripButton;
		/// <summary>
		/// The Open, Save and Print buttons receive the menu handlers in the constructor.
		/// </summary>
		internal virtual ToolStripButton OpenToolStripButton { get; set; }
		internal virtual ToolStripButton SaveToolStripButton { get; set; }
		internal virtual ToolStripButton PrintToolStripButton { get; set; }
		internal virtual ToolStripSeparator toolStripSeparator { get; set; }
		internal virtual ToolStripButton CutToolStripButton { get; set; }
		internal virtual ToolStripButton CopyToolStripButton { get; set; }
		internal virtual ToolStripButton PasteToolStripButton { get; set; }
		internal virtual ToolStripSeparator toolStripSeparator1 { get; set; }
		internal virtual ToolStripButton HelpToolStripButton { get; set; }
		internal virtual ContextMenuStrip ContextMenuStrip1 { get; set; }
		/// <summary>
		/// These context-menu handlers also serve the Edit menu items and the toolbar Cut, Copy and
		/// Paste buttons.
		/// </summary>
		internal virtual ToolStripMenuItem CutToolStripMenuItem1
		{
			get { return _CutToolStripMenuItem1; }
			set
			{
				if (_CutToolStripMenuItem1 != null) {
					_CutToolStripMenuItem1.Click -= CutToolStripMenuItem1_Click;
				}
				_CutToolStripMenuItem1 = value;
				if (_CutToolStripMenuItem1 != null) {
					_CutToolStripMenuItem1.Click += CutToolStripMenuItem1_Click;
				}
			}
		}
		private ToolStripMenuItem _CutToolStripMenuItem1;

		internal virtual ToolStripMenuItem CopyToolStripMenuItem1
		{
			get { return _CopyToolStripMenuItem1; }
			set
			{
				if (_CopyToolStripMenuItem1 != null) {
					_CopyToolStripMenuItem1.Click -= CopyToolStripMenuItem1_Click;
				}
				_CopyToolStripMenuItem1 = value;
				if (_CopyToolStripMenuItem1 != null) {
					_CopyToolStripMenuItem1.Click += CopyToolStripMenuItem1_Click;
				}
			}
		}
		private ToolStripMenuItem _CopyToolStripMenuItem1;

		internal virtual ToolStripMenuItem PasteToolStripMenuItem1
		{
			get { return _PasteToolStripMenuItem1; }
			set
			{
				if (_PasteToolStripMenuItem1 != null) {
					_PasteToolStripMenuItem1.Click -= PasteToolStripMenuItem1_Click;
				}
				_PasteToolStripMenuItem1 = value;
				if (_PasteToolStripMenuItem1 != null) {
					_PasteToolStripMenuItem1.Click += PasteToolStripMenuItem1_Click;
				}
			}
		}
		private ToolStripMenuItem _PasteToolStripMenuItem1;

		internal virtual ToolStripMenuItem Form2ToolStripMenuItem
		{
			get { return _Form2ToolStripMenuItem; }
			set
			{
				if (_Form2ToolStripMenuItem != null) {
					_Form2ToolStripMenuItem.Click -= Form2ToolStripMenuItem_Click;
				}
				_Form2ToolStripMenuItem = value;
				if (_Form2ToolStripMenuItem != null) {
					_Form2ToolStripMenuItem.Click += Form2ToolStripMenuItem_Click;
				}
			}
		}
		private ToolStripMenuItem _Form2ToolStripMenuItem;

		public Form1()
		{
			// The Open, Save, Print, Cut, Copy and Paste buttons and the Edit menu items share the
			// handlers of the same action; the Help button has none.
			Load += Form1_Load;
			// The properties below are null until this call, so subscribing to their events any
			// earlier would throw.
			InitializeComponent();
			OpenToolStripButton.Click += OpenToolStripMenuItem_Click;
			SaveToolStripButton.Click += SaveToolStripMenuItem_Click;
			PrintToolStripButton.Click += PrintToolStripMenuItem_Click;
			CutToolStripButton.Click += CutToolStripMenuItem1_Click;
			CopyToolStripButton.Click += CopyToolStripMenuItem1_Click;
			PasteToolStripButton.Click += PasteToolStripMenuItem1_Click;
			CutToolStripMenuItem.Click += CutToolStripMenuItem1_Click;
			CopyToolStripMenuItem.Click += CopyToolStripMenuItem1_Click;
			PasteToolStripMenuItem.Click += PasteToolStripMenuItem1_Click;
			ExitToolStripMenuItem.Click += ExitToolStripMenuItem_Click;
			PrintDocument1.PrintPage += PrintDocument1_PrintPage;
		}

		private void ExitToolStripMenuItem_Click(object sender, EventArgs e)
		{
			// Closes this form; when it is the application's main form the application ends as
			// well.
			Close();
		}


		private void NewToolStripMenuItem_Click(object sender, EventArgs e)
		{
			// Only the text is cleared; the font and colour set earlier stay.
			RichTextBox1.Text = "";
		}

		private void OpenToolStripMenuItem_Click(object sender, EventArgs e)
		{
			if (OpenFileDialog1.ShowDialog() == DialogResult.OK) {
				// The file is read as plain text, not RTF; Cancel leaves the current text
				// untouched.
				RichTextBox1.LoadFile(OpenFileDialog1.FileName, RichTextBoxStreamType.PlainText);
			}
		}

		private void SaveToolStripMenuItem_Click(object sender, EventArgs e)
		{
			// Each pair is the label shown, then the pattern applied, so "TXT Files(*.txt*)" lists
			// files matching *.txt. The filter is set again on every save.
			SaveFileDialog1.Filter = "TXT Files(*.txt*)|*.txt|All Files(*.*)|*.*";
			if (SaveFileDialog1.ShowDialog() == DialogResult.OK) {
				RichTextBox1.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText);
			}
		}

		private void FontToolStripMenuItem_Click(object sender, EventArgs e)
		{
			// Without ShowColor the dialog offers no colour choice, and FontDialog1.Color would
			// not carry the user's pick.
			FontDialog1.ShowColor = true;
			if (FontDialog1.ShowDialog() == DialogResult.OK) {
				// Set on the control rather than the selection, so the font and colour apply to
				// all of the text.
				RichTextBox1.Font = FontDialog1.Font;
				RichTextBox1.ForeColor = FontDialog1.Color;
			}
		}

		private void ColorToolStripMenuItem_Click(object sender, EventArgs e)
		{
			if (ColorDialog1.ShowDialog() == DialogResult.OK) {
				// Changes only the colour and replaces any colour chosen in the font dialog.
				RichTextBox1.ForeColor = ColorDialog1.Color;
			}
		}

		private void PrintToolStripMenuItem_Click(object sender, EventArgs e)
		{
			// These flags only enable the options in the dialog.
			PrintDialog1.AllowSomePages = true;
			PrintDialog1.AllowCurrentPage = true;
			PrintDialog1.AllowSelection = true;
			if (PrintDialog1.ShowDialog() == DialogResult.OK) {
				// The chosen printer settings are copied onto the document before printing.
				PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings;
				// Reset so each job starts at the first character; otherwise a second print would
				// start at the end of the text and give a blank page.
				printedChars = 0;
				// Print raises PrintPage once per page for as long as the handler sets
				// HasMorePages.
				PrintDocument1.Print();
			}
		}

		// How much of the text the pages of the current print have taken so far.
		private int printedChars;

		private void PrintDocument1_PrintPage(object sender, System.Drawing.Printing.PrintPageEventArgs e)
		{
			// The margins are in hundredths of an inch; the text is laid out in points, which is
			// also the unit that Mono draws printer pages in.
			e.Graphics.PageUnit = GraphicsUnit.Point;
			// One inch is 100 hundredths and 72 points, so the factor is 0.72; with 1-inch margins
			// on Letter paper, bounds 100,100,650,900 become 72,72,468,648 points.
			RectangleF area = new RectangleF(e.MarginBounds.X * 0.72f, e.MarginBounds.Y * 0.72f, e.MarginBounds.Width * 0.72f, e.MarginBounds.Height * 0.72f);
			// Each page takes the whole lines that fit inside its margins, and the next page goes
			// on from there.
			string text = RichTextBox1.Text.Substring(printedChars);
			int chars, lines;
			// chars receives how many characters of the remaining text fit inside the area with
			// this font and format.
			e.Graphics.MeasureString(text, RichTextBox1.Font, area.Size, StringFormat.GenericTypographic, out chars, out lines);
			// The brush takes the current text colour and is disposed after each page.
			using (Brush brush = new SolidBrush(RichTextBox1.ForeColor)) {
				// Drawing uses the same font, area and format as the measurement, so the part
				// drawn is the part that was counted.
				e.Graphics.DrawString(text.Substring(0, chars), RichTextBox1.Font, brush, area, StringFormat.GenericTypographic);
			}
			printedChars += chars;
			// Example: with 5000 characters and 1800 fitting on page one, printedChars becomes
			// 1800 and another page follows; empty text prints one blank page and stops.
			e.HasMorePages = printedChars < RichTextBox1.Text.Length;
		}

		private void Form1_Load(object sender, EventArgs e)
		{
			// The status bar starts hidden, which matches the Statusbar item being unchecked at
			// first.
			StatusStrip1.Hide();
		}

		private void StatusbarToolStripMenuItem_Click(object sender, EventArgs e)
		{
			// The check mark follows the visibility, so the first click shows the bar and the next
			// one hides it.
			if (!StatusbarToolStripMenuItem.Checked) {
				StatusStrip1.Show();
				StatusbarToolStripMenuItem.Checked = true;
			} else {
				StatusStrip1.Hide();
				StatusbarToolStripMenuItem.Checked = false;
			}
		}

		private void NewToolStripButton_Click(object sender, EventArgs e)
		{
			RichTextBox1.Text = "";
		}

		private void CutToolStripMenuItem1_Click(object sender, EventArgs e)
		{
			// Cut and Copy act on the selection; Paste inserts the clipboard contents at the
			// caret.
			RichTextBox1.Cut();
		}

		private void CopyToolStripMenuItem1_Click(object sender, EventArgs e)
		{
			RichTextBox1.Copy();
		}

		private void PasteToolStripMenuItem1_Click(object sender, EventArgs e)
		{
			RichTextBox1.Paste();
		}

		private void Form2ToolStripMenuItem_Click(object sender, EventArgs e)
		{
			// Each click opens a new, non-modal Form2, so several can be open at once.
			new Form2().Show();
		}
	}
}
