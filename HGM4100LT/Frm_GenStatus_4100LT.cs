/*
 * Runs a status form that reads live monitor data while it is open. Load turns monitor reading on
 * through the shared Common.ComCmd, and FormClosed turns it off. Load also nests small picture
 * boxes inside larger ones, shows one of two layouts depending on the controller configuration
 * name, and stores label texts in the InputStr and OutputStr arrays. It then starts Timer1 and
 * runs one tick at once.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using NorleNix;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace HGM4100LT
{
	public partial class Frm_GenStatus_4100LT : System.Windows.Forms.Form
	{
		private void Frm_GenStatus_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			// Undoes the flag set in Load, so monitor reads on the shared command object stop once
			// this form closes.
			Common.ComCmd.ReadMonitorData = false;
		}

		private void Frm_GenStatus_Load(object sender, System.EventArgs e)
		{
			this.Linguister();
			Common.ComCmd.ReadMonitorData = true;
			Define_4100LT.ReadModdataCount = 6;
			// After each Controls.Add the child box belongs to the larger box, so the Location
			// values set below are offsets inside that parent.
			this.PictureBox11.Controls.Add(PictureBox23);
			this.PictureBox12.Controls.Add(PictureBox24);
			this.PictureBox6.Controls.Add(PictureBox25);
			this.PictureBox7.Controls.Add(PictureBox27);
			this.PictureBox8.Controls.Add(PictureBox26);
			this.PictureBox9.Controls.Add(PictureBox28);
			PictureBox23.Location = new System.Drawing.Point(75, 3);
			PictureBox24.Location = new System.Drawing.Point(75, 13);
			PictureBox25.Location = new System.Drawing.Point(3, 2);
			PictureBox27.Location = new System.Drawing.Point(5, 2);
			PictureBox26.Location = new System.Drawing.Point(3, 2);
			PictureBox28.Location = new System.Drawing.Point(4, 2);
			this.PictureBox37.Controls.Add(PictureBox33);
			this.PictureBox38.Controls.Add(PictureBox40);
			this.PictureBox36.Controls.Add(PictureBox29);
			PictureBox33.Location = new System.Drawing.Point(3, 3);
			PictureBox29.Location = new System.Drawing.Point(3, 3);
			PictureBox40.Location = new System.Drawing.Point(3, 3);
			// The match is exact; any other configuration name shows Panel3 and GroupBox7 instead
			// of Panel4.
			if (Common.ContrConfigName == "HGM4100LT")
			{
				Panel4.Visible = true;
				Panel3.Visible = false;
				GroupBox7.Visible = false;
			}
			else
			{
				Panel4.Visible = false;
				Panel3.Visible = true;
				GroupBox7.Visible = true;
			}
			// Read after Linguister() has run, so the arrays hold the label texts as it leaves
			// them.
			InputStr[0] = Label56.Text;
			InputStr[1] = Label66.Text;
			InputStr[2] = Label55.Text;
			InputStr[3] = Label54.Text;
			InputStr[4] = Label50.Text;
			OutputStr[0] = Label42.Text;
			OutputStr[1] = Label21.Text;
			OutputStr[2] = Label22.Text;
			OutputStr[3] = Label23.Text;
			OutputStr[4] = Label49.Text;
			this.LabelShutdown = Label43.Text;
			this.LabelAlarm = Label46.Text;
			this.Timer1.Enabled = true;
			// A direct call fills the display at once instead of after the first timer interval,
			// so Timer1_Tick must accept null sender and args.
			this.Timer1_Tick(null, null);
		}

		internal virtual Label Label52
		{
			get
			{
				return _Label52;
			}
			// Synchronized makes the setter lock on the form instance while the field is assigned.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label52 = value;
			}
		}

		internal virtual Label Label53
		{
			get
			{
				return _Label53;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label53 = value;
			}
		}

		internal virtual Label Label57
		{
			get
			{
				return _Label57;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label57 = value;
			}
		}
	}
}
