using System.Windows.Forms;
using Xunit;

namespace FileCompareNetC.Tests
{
	public class Form1Tests
	{
		[Fact]
		public void TheMainWindowOpensWithItsTwoPanes()
		{
			using (var form = new Form1())
			{
				form.Show();
				Application.DoEvents();
				Assert.Equal(2, form.Controls.Find("lvFiles0", true).Length + form.Controls.Find("lvFiles1", true).Length);
			}
		}
	}
}
