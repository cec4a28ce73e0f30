/*
 * Computes two squared with Math.Pow and shows the result as text in a message box.
 */
namespace ex04 {
    internal static class Module1 {
        [System.STAThreadAttribute()]
        public static void Main() {
            double a = System.Math.Pow(2d, 2d);
            System.Windows.Forms.MessageBox.Show("square of 2 is" + Microsoft.VisualBasic.CompilerServices.StringType.FromDouble(a), "square of 2");
        }
    }
}
