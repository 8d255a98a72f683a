using System.Drawing;

namespace HGM4100LT
{
	/// <summary>The status page's images: none exists anywhere, so each is a blank placeholder of the usual icon size.</summary>
	internal static class Resources
	{
		private static Bitmap Blank() { return new Bitmap(16, 16); }
		internal static Bitmap 开关_断 => Blank();
		internal static Bitmap 开关_合 => Blank();
		internal static Bitmap LED亮 => Blank();
		internal static Bitmap Green_Ulight => Blank();
		internal static Bitmap 急停_断 => Blank();
		internal static Bitmap 急停_合 => Blank();
		internal static Bitmap load_gray => Blank();
		internal static Bitmap load_green => Blank();
		internal static Bitmap mains_CO_gray => Blank();
		internal static Bitmap mains_CO_green => Blank();
		internal static Bitmap gem_CO_gray => Blank();
		internal static Bitmap gen_CO_green => Blank();
		internal static Bitmap main_gray => Blank();
		internal static Bitmap mains_green => Blank();
		internal static Bitmap gen_gray => Blank();
		internal static Bitmap gen_green => Blank();
		internal static Bitmap Load_6110_Gray => Blank();
		internal static Bitmap Load_6110_Green => Blank();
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
