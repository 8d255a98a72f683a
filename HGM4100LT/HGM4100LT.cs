using System.Windows.Forms;
using NorleNix;

namespace HGM4100LT
{
	/// <summary>
	/// The HGM4100LT model that FrmMain creates. The module is of the 400N family (its status page has
	/// the same Load as HGM400N's): it keeps 400N's tree, pages, .hgm files and polling loop (HGM400N,
	/// HGM400N) and opens its own status page, with the fifth input, for the status nodes.
	/// </summary>
	public class HGM4100LT : HGM400N.HGM400N
	{
		public HGM4100LT(string _Name, bool ifSetContrName = true) : base(_Name, ifSetContrName)
		{
		}

		public override void TreeViewEvents(TreeViewEventArgs e)
		{
			if (e.Node.Name != "Monitor" && e.Node.Name != "GenStatus")
			{
				base.TreeViewEvents(e);
				return;
			}
			// As HGM400N.TreeViewEvents does for every page: one child form at a time.
			if (fr != null) fr.Close();
			TopLable.Text = e.Node.Text;
			fr = new Frm_GenStatus_4100LT();
			fr.Text = e.Node.Text;
			fr.AutoScroll = true;
			fr.AutoSizeMode = AutoSizeMode.GrowAndShrink;
			fr.MdiParent = Frm_MDI;
			fr.ControlBox = false;
			fr.WindowState = FormWindowState.Maximized;
			fr.Show();
		}
	}
}
