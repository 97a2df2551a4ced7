using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using C1.Win.Calendar;
using Xunit;

public class ProbeTests
{
    [Fact]
    public void DropDown()
    {
        using (var form = new Form { Location = new Point(0, 0), StartPosition = FormStartPosition.Manual, Size = new Size(400, 400) })
        {
            var edit = new C1DateEdit();
            form.Controls.Add(edit);
            form.Show();
            edit.Value = new DateTime(2024, 3, 15);
            edit.DroppedDown = true;
            for (int i = 0; i < 20; i++) { Application.DoEvents(); System.Threading.Thread.Sleep(20); }
            using (var bmp = new Bitmap(400, 400))
            {
                using (var g = Graphics.FromImage(bmp)) g.CopyFromScreen(0, 0, 0, 0, new Size(400, 400));
                bmp.Save("/tmp/screen.png");
            }
            var f = typeof(C1DateEdit).GetProperty("CalendarView", System.Reflection.BindingFlags.NonPublic|System.Reflection.BindingFlags.Instance);
            var cv = (C1CalendarView)f.GetValue(edit);
            Console.WriteLine("selected=" + string.Join(",", cv.SelectedDates.Select(d => d.ToShortDateString())));
            var ctl = (C1.Framework.Element)typeof(C1CalendarView).GetProperty("CalendarControl", System.Reflection.BindingFlags.NonPublic|System.Reflection.BindingFlags.Instance).GetValue(cv);
            void Walk(C1.Framework.Element e, int d) { if (e == null) return; if (e.GetType().Name == "CalendarDayElement") { var day = e.GetType().GetProperty("Day").GetValue(e); var t = day.GetType(); if (((DateTime)t.GetProperty("Date").GetValue(day)).Day == 15) Console.WriteLine("SEL " + t.GetProperty("IsSelected").GetValue(day) + " " + t.GetProperty("Date").GetValue(day) + " bc=" + e.Style.BackColor + " rs=" + e.RenderStyle.BackColor); } foreach (C1.Framework.Element c in e.Children) Walk(c, d+1); }
            Walk(ctl, 0);
            edit.DroppedDown = false;
        }
    }
}
