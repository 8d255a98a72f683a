/*
 * Refreshes a generator status page from the 400N-family polling data and sends control-panel
 * commands back through Common.ComCmd. Linguister sets the fixed captions for Common.Language
 * through Lan. Each Timer1_Tick either shows placeholders and returns when Common.ComData_Err is
 * set, or reads the real-time word and byte arrays and two config lists to fill readings, input
 * and output states, counters, clock and alarm lists. The five input and output labels and
 * pictures are matched by array position, so Linguister and Timer1_Tick must list them in the same
 * order.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using NorleNix;
using static NorleNix.SharedFun;
using static HGM400N.ParaSet_4000N;
using Microsoft.VisualBasic;

namespace HGM4100LT
{
	/// <summary>
	/// The members of the status page that its Load calls: the cached captions,
	/// Linguister, the refresh (Timer1_Tick, as HGM400N's Frm_GenStatus refreshes, with the fifth input),
	/// the alarm lists and the control-panel buttons.
	/// </summary>
	public partial class Frm_GenStatus_4100LT
	{
		/// <summary>
		/// Captions shown on the five input labels while communication has failed, indexed like the
		/// input label array in Timer1_Tick; the size of five matches that loop's bound.
		/// </summary>
		private string[] InputStr = new string[5];
		private string[] OutputStr = new string[5];
		/// <summary>
		/// Fill puts the list's count after these captions, so they should hold text before the
		/// timer runs; with two shutdown entries the header reads "Shutdown(2)" if LabelShutdown is
		/// "Shutdown".
		/// </summary>
		private string LabelShutdown, LabelAlarm;
		/// <summary>
		/// Emptied and refilled on every good tick; readonly keeps the same instance across ticks.
		/// </summary>
		private readonly List<string> ShutDownList = new List<string>();
		private readonly List<string> AlarmList = new List<string>();

		/// <summary>
		/// Any language other than the two Chinese values falls through to the English text.
		/// </summary>
		private static string Lan(string C, string TW, string E)
		{
			if (Common.Language == Common._Language.中文) return C;
			if (Common.Language == Common._Language.繁體中文) return TW;
			return E;
		}

		private void Linguister()
		{
			this.Text = Lan("发电机组状态", "發電機組狀態", "Generator Status");
			GroupBox1.Text = Lan("发动机", "發動機", "Engine");
			GroupBox2.Text = Lan("开关量输入", "開關量輸入", "Digital Inputs");
			GroupBox3.Text = Lan("继电器输出", "繼電器輸出", "Relay Outputs");
			GroupBox4.Text = Lan("状态", "狀態", "Status");
			GroupBox5.Text = Lan("累计", "累計", "Accumulation");
			GroupBox6.Text = Lan("模块信息", "模塊信息", "Module");
			GroupBox7.Text = Lan("市电", "市電", "Mains");
			Label1.Text = Lan("转速", "轉速", "Speed");
			Label2.Text = Lan("电池电压", "電池電壓", "Battery");
			Label3.Text = Lan("D+电压", "D+電壓", "Charger D+");
			Label27.Text = Lan("温度", "溫度", "Temperature");
			Label28.Text = Lan("油压", "油壓", "Oil Pressure");
			Label29.Text = Lan("液位", "液位", "Fuel Level");
			Label31.Text = Lan("可编程传感器", "可編程傳感器", "Flexible Sensor");
			Label12.Text = Lan("急停", "急停", "Emergency Stop");
			Label13.Text = Lan("起动继电器", "起動繼電器", "Start Relay");
			Label14.Text = Lan("燃油继电器", "燃油繼電器", "Fuel Relay");
			Label[] ins = { Label56, Label66, Label55, Label54, Label50 };
			// The English prefix carries its own trailing space, giving "Input 3", while the
			// Chinese prefixes are joined directly to the number.
			for (int i = 0; i < ins.Length; i++) ins[i].Text = Lan("输入口", "輸入口", "Input ") + (i + 1);
			Label[] outs = { Label42, Label21, Label22, Label23, Label49 };
			for (int i = 0; i < outs.Length; i++) outs[i].Text = Lan("输出口", "輸出口", "Output ") + (i + 1);
			Label16.Text = Lan("市电过压", "市電過壓", "Mains Over Voltage");
			Label17.Text = Lan("市电欠压", "市電欠壓", "Mains Under Voltage");
			Label18.Text = Lan("市电缺相", "市電缺相", "Mains Loss of Phase");
			Label4.Text = Lan("累计运行", "累計運行", "Run Time");
			Label5.Text = Lan("累计开机次数", "累計開機次數", "Starts");
			Label6.Text = Lan("维护", "維護", "Maintenance");
			Label7.Text = Lan("日期", "日期", "Date");
			Label8.Text = Lan("时间", "時間", "Time");
			Label19.Text = Lan("软件版本", "軟件版本", "Software Version");
			Label25.Text = Lan("硬件版本", "硬件版本", "Hardware Version");
			Label26.Text = Lan("发布日期", "發布日期", "Issue Date");
			Label43.Text = Lan("停机报警", "停機報警", "Shutdown");
			Label46.Text = Lan("警告", "警告", "Warning");
		}

		/// <summary>
		/// For each bit number k from startID to endID inclusive where BitByteN(DataB, k) is true,
		/// the entry at index k of the chosen table is appended. With startID 4 and endID 7, only
		/// entries 4 to 7 can be added.
		/// </summary>
		private void GetAlarmStr(List<string> StrList, byte DataB, int startID, int endID, string[] Str_C, string[] Str_TW, string[] Str_E)
		{
			for (int k = startID; k <= endID; k++)
				if (BitByteN(DataB, k)) StrList.Add(GetLanString(k, Str_C, Str_TW, Str_E));
		}

		private void SetInputPic(byte Bit, int N, PictureBox Pbox)
		{
			// Shows the closed-switch image when the bit test is true and the open-switch image
			// otherwise.
			Pbox.Image = BitByteN(Bit, N) ? Resources.开关_合 : Resources.开关_断;
		}

		private void SetOutputPic(byte Bit, int N, PictureBox Pbox)
		{
			Pbox.Image = BitByteN(Bit, N) ? Resources.LED亮 : Resources.Green_Ulight;
		}

		/// <summary>
		/// Keeps the last two decimal digits and pads them to two places: 2024 gives "24", and 7
		/// gives "07".
		/// </summary>
		private static string F2(ushort v) { return Strings.Format(Conversion.Val(Strings.Right(v.ToString(), 2)), "00"); }

		private static void Fill(ListBox box, Label head, List<string> list, string caption, Color on, Color onFore, Color offFore)
		{
			// With an empty list, both the header and the box are hidden and nothing else changes.
			if (list.Count == 0) { head.Visible = false; box.Visible = false; return; }
			head.Visible = true; box.Visible = true;
			bool same = list.Count == box.Items.Count;
			for (int k = 0; same && k < list.Count; k++) same = list[k] == box.Items[k].ToString();
			// Items are replaced only when the text or count differs, so an unchanged list is not
			// cleared and refilled on each tick.
			if (!same) { box.Items.Clear(); box.Items.AddRange(list.ToArray()); }
			head.Text = caption + "(" + list.Count + ")";
			// Switches the header between its highlight and white on each call, so the header
			// blinks at the timer's rate while the list is non-empty.
			if (head.BackColor == on) { head.BackColor = Color.White; head.ForeColor = offFore; }
			else { head.BackColor = on; head.ForeColor = onFore; }
		}

		/// <summary>Redraws the page: placeholders while communication has failed, else the latest data.</summary>
		private void Timer1_Tick(object sender, System.EventArgs e)
		{
			Label[] ins = { Label56, Label66, Label55, Label54, Label50 };
			PictureBox[] inPics = { PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox41 };
			Label[] outs = { Label42, Label21, Label22, Label23, Label49 };
			PictureBox[] outPics = { PictureBox14, PictureBox15, PictureBox16, PictureBox17, PictureBox5 };
			// This branch returns before any real-time array is read, so stale data is never shown
			// while communication has failed.
			if (Common.ComData_Err)
			{
				foreach (Label l in new[] { Label9, Label10, Label11, Label32, Label33, Label34, Label35, Label91, Label92, Label90, Label15, Label20, Label24 }) l.Text = "- - -";
				// Restores the cached input and output captions in place of the configured names.
				for (int i = 0; i < 5; i++) { ins[i].Text = InputStr[i]; inPics[i].Image = Resources.开关_断; outs[i].Text = OutputStr[i]; outPics[i].Image = Resources.Green_Ulight; }
				Label118.Text = "XX-XX-XX";
				Label120.Text = "XX:XX:XX";
				Label43.Visible = false; ListBox1.Visible = false;
				Label46.Visible = false; ListBox4.Visible = false;
				Panel2.Enabled = false;
				PictureBox38.Image = Resources.Load_6110_Gray; PictureBox37.Image = Resources.Close; PictureBox36.Image = Resources.Open; PictureBox34.Image = Resources.gen_gray;
				PictureBox6.Image = Resources._auto; PictureBox7.Image = Resources.start; PictureBox8.Image = Resources.manual; PictureBox9.Image = Resources._stop;
				PictureBox20.Image = PictureBox21.Image = PictureBox22.Image = Resources.Led_Q_gray;
				Label36.Visible = false; Label30.Visible = false; Label48.Visible = false;
				return;
			}
			ushort[] rt = Define_4100LT.RealTimeData;
			byte[] rb = Define_4100LT.RealTimeByteData;
			var c1000 = Define_4100LT.BigConfig_1000.ConfigList;
			Label9.Text = rt[23] + " r/min";
			// Values are in tenths of a volt: 245 shows as "24.5 V".
			Label10.Text = Strings.Format(rt[24] / 10.0, "0.0") + " V";
			Label11.Text = Strings.Format(rt[25] / 10.0, "0.0") + " V";
			Label32.Text = GetTempValue(rt[17], 0);
			Label33.Text = GetPressValue(rt[19], 0, false);
			Label34.Text = GetLevelValue(rt[21]);
			Label35.Text = GetMonitorValue(rt[30], 0, false);
			// Input names from the _10 tables (the single-breaker model, Panel4), entries 58 to 66.
			for (int i = 0; i < 5; i++)
			{
				// Inputs take every second config entry (58, 60, 62, 64, 66), while outputs take
				// consecutive entries 52 to 56.
				ins[i].Text = GetLanString(c1000[58 + 2 * i].ModValue, Input_10_C, Input_10_TW, Input_10_E);
				// Input states are bits 1 to 5 of rb[6], because bit 0 is the emergency stop.
				// Output states are bits 2 to 6 of rb[7], with bits 0 and 1 for the fuel and start
				// pictures and bit 7 read as an alarm.
				SetInputPic(rb[6], i + 1, inPics[i]);
				outs[i].Text = GetLanString(c1000[52 + i].ModValue, Output_10_C, Output_10_TW, Output_10_E);
				SetOutputPic(rb[7], i + 2, outPics[i]);
			}
			// The image is inverted compared with the inputs: a true bit shows the open picture.
			PictureBox13.Image = BitByteN(rb[6], 0) ? Resources.急停_断 : Resources.急停_合;
			SetOutputPic(rb[7], 1, PictureBox35);
			SetOutputPic(rb[7], 0, PictureBox39);
			// Hours are split over two words: rt[42] = 1 and rt[43] = 234 with 5 and 6 give
			// "10234:5:6".
			Label91.Text = (rt[42] * 10000 + rt[43]) + ":" + rt[44] + ":" + rt[45];
			Label92.Text = (rt[46] * 10000 + rt[47]).ToString();
			var c2000 = Define_4100LT.BigConfig_2000.ConfigList;
			// When config entry 21 is 0, hours and minutes are shown. Otherwise a date is shown
			// from entries 22 to 24, with the year counted from 2000: 24, 3 and 5 give "2024 - 03
			// - 05".
			Label90.Text = c2000[21].ModValue == 0 ? rt[32] + " h " + rt[33] + " min"
				: (c2000[22].ModValue + 2000) + " - " + Strings.Format(c2000[23].ModValue, "00") + " - " + Strings.Format(c2000[24].ModValue, "00");
			SetOutputPic(rb[8], 2, PictureBox30);
			SetOutputPic(rb[8], 3, PictureBox31);
			SetOutputPic(rb[8], 4, PictureBox32);
			// 24, 3, 5 and 2 in rt[72] to rt[75] give "2024-03-05(2)".
			Label118.Text = "20" + F2(rt[72]) + "-" + F2(rt[73]) + "-" + F2(rt[74]) + "(" + rt[75] + ")";
			Label120.Text = F2(rt[76]) + ":" + F2(rt[77]) + ":" + F2(rt[78]);
			Label15.Text = "V " + Strings.Format(rt[50] / 10.0, "0.0");
			Label20.Text = "V " + Strings.Format(rt[51] / 10.0, "0.0");
			Label24.Text = "20" + F2(rt[79]) + "-" + F2(rt[80]) + "-" + F2(rt[81]);

			// The order of the GetAlarmStr calls below sets the order of the lines in each list.
			ShutDownList.Clear();
			AlarmList.Clear();
			GetAlarmStr(ShutDownList, rb[1], 0, 7, ShutDown1_C, ShutDown1_TW, ShutDown1_E);
			GetAlarmStr(ShutDownList, rb[2], 0, 7, ShutDown2_C, ShutDown2_TW, ShutDown2_E);
			// Only bits 4 to 7 of rb[5] are shutdowns; bits 1 to 3 drive the three mains lamps.
			GetAlarmStr(ShutDownList, rb[5], 4, 7, ShutDown3_C, ShutDown3_TW, ShutDown3_E);
			GetAlarmStr(AlarmList, rb[3], 0, 7, Alarm1_C, Alarm1_TW, Alarm1_E);
			GetAlarmStr(AlarmList, rb[4], 0, 7, Alarm2_C, Alarm2_TW, Alarm2_E);
			GetAlarmStr(AlarmList, rb[7], 7, 7, Alarm3_C, Alarm3_TW, Alarm3_E);
			GetAlarmStr(AlarmList, rb[8], 6, 7, Alarm4_C, Alarm4_TW, Alarm4_E);
			// Bit 0 of rb[9] drives the generator picture, so the alarms start at bit 1.
			GetAlarmStr(AlarmList, rb[9], 1, 5, Alarm5_C, Alarm5_TW, Alarm5_E);
			Fill(ListBox1, Label43, ShutDownList, LabelShutdown, Color.Red, Color.White, Color.Red);
			Fill(ListBox4, Label46, AlarmList, LabelAlarm, Color.Yellow, Color.Black, Color.Black);

			Panel2.Enabled = true;
			// A single bit drives both the load picture and the breaker's closed or open picture.
			bool gen = BitByteN(rb[0], 7);
			PictureBox38.Image = gen ? Resources.Load_6110_Green : Resources.Load_6110_Gray;
			PictureBox34.Image = BitByteN(rb[9], 0) ? Resources.gen_green : Resources.gen_gray;
			PictureBox37.Image = gen ? Resources.Close : Resources.Open;
			PictureBox20.Image = BitByteN(rb[5], 1) ? Resources.Led_Q_red : Resources.Led_Q_gray;
			PictureBox21.Image = BitByteN(rb[5], 2) ? Resources.Led_Q_red : Resources.Led_Q_gray;
			PictureBox22.Image = BitByteN(rb[5], 3) ? Resources.Led_Q_red : Resources.Led_Q_gray;
			Label30.Visible = true;
			// A non-zero rt[35] appends its value in seconds, for example "   15s".
			Label30.Text = GetLanString(rt[34], GensStatus_C, GensStatus_TW, GensStatus_E) + (rt[35] != 0 ? "   " + rt[35] + "s" : "");
			// The remote-start line is shown only when rt[36] is 0 or 1.
			Label48.Visible = rt[36] <= 1;
			Label48.Text = GetLanString(rt[36], RemoteStartStatus_C, RemoteStartStatus_TW, RemoteStartStatus_E) + (rt[37] != 0 ? "   " + rt[37] + "s" : "");
		}

		// The control-panel buttons: RemoteControl is the coil number + 1 (Mod_Enum_400N.Fun_05), which the polling loop writes with function 5.
		private void PictureBox27_Click(object sender, System.EventArgs e) { Common.ComCmd.RemoteControl = 1; }
		private void PictureBox28_Click(object sender, System.EventArgs e) { Common.ComCmd.RemoteControl = 2; }
		private void PictureBox25_Click(object sender, System.EventArgs e) { Common.ComCmd.RemoteControl = 4; }
		private void PictureBox26_Click(object sender, System.EventArgs e) { Common.ComCmd.RemoteControl = 5; }
		private void PictureBox24_Click(object sender, System.EventArgs e) { Common.ComCmd.RemoteControl = 6; }
		private void PictureBox23_Click(object sender, System.EventArgs e) { Common.ComCmd.RemoteControl = 7; }
	}
}
