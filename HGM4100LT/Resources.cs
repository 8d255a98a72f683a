using System.Drawing;

namespace HGM4100LT
{
	/// <summary>The status page's images: each is a blank placeholder of the usual icon size;
	/// a lit lamp or a closed switch is a filled square in the colour its name gives (green where it names none).</summary>
	internal static class Resources
	{
		private static Bitmap Blank() { return new Bitmap(16, 16); }
		private static Bitmap Filled(Color colour) { var b = new Bitmap(16, 16); using (var g = Graphics.FromImage(b)) g.Clear(colour); return b; }
		internal static Bitmap 开关_断 => Blank();
		internal static Bitmap 开关_合 => Filled(Color.Green);
		internal static Bitmap LED亮 => Filled(Color.Green);
		internal static Bitmap Green_Ulight => Blank();
		internal static Bitmap 急停_断 => Blank();
		internal static Bitmap 急停_合 => Filled(Color.Green);
		internal static Bitmap load_gray => Blank();
		internal static Bitmap load_green => Filled(Color.Green);
		internal static Bitmap mains_CO_gray => Blank();
		internal static Bitmap mains_CO_green => Filled(Color.Green);
		internal static Bitmap gem_CO_gray => Blank();
		internal static Bitmap gen_CO_green => Filled(Color.Green);
		internal static Bitmap main_gray => Blank();
		internal static Bitmap mains_green => Filled(Color.Green);
		internal static Bitmap gen_gray => Blank();
		internal static Bitmap gen_green => Filled(Color.Green);
		internal static Bitmap Load_6110_Gray => Blank();
		internal static Bitmap Load_6110_Green => Filled(Color.Green);
		internal static Bitmap Close => Blank();
		internal static Bitmap Open => Blank();
		internal static Bitmap _auto => Blank();
		internal static Bitmap start => Blank();
		internal static Bitmap manual => Blank();
		internal static Bitmap _stop => Blank();
		internal static Bitmap Led_Q_gray => Blank();
		internal static Bitmap Led_Q_red => Blank();
	}
}
