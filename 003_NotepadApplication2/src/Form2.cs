/*
 * An empty window whose only setting is its title.
 */
using System.Windows.Forms;

namespace NotepadApplication2
{
	public class Form2 : Form
	{
		public Form2()
		{
			Text = "Form2";
		}
	}
}
