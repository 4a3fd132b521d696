using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;

namespace Chapter_09.Tests
{
    // Runs a button's handler of frmSelector as a user would. A timer, which ticks inside modal
    // dialogs, answers whatever is up with the next step: a string fills a dialog's visible text
    // boxes in tab order, one |-separated value each, or an Action<Form> works a dialog by hand,
    // and then its OK button is pressed; a DialogResult answers a MessageBox question. Other
    // MessageBoxes are read and closed with OK.
    static class Exercise
    {
        // The dialog whose OK button is about to be pressed. The press is posted, not made in the
        // tick, since a MessageBox it opens must be answered by a later tick.
        private static Form pressing;

        public static List<string> Run(string button, params object[] steps)
        {
            Thread.CurrentThread.CurrentCulture = new CultureInfo("en-US");
            var texts = new List<string>();
            var queue = new Queue<object>(steps);
            var selector = new frmSelector();
            var timer = new System.Windows.Forms.Timer { Interval = 20 };
            timer.Tick += (sender, e) => Answer(Application.OpenForms.Cast<Form>().LastOrDefault(f => f.Modal && f.Visible), queue, texts);
            timer.Start();
            try
            {
                typeof(frmSelector).GetMethod("cmdExercise_" + button + "_Click", BindingFlags.NonPublic | BindingFlags.Instance)
                                   .Invoke(selector, new object[] { selector, EventArgs.Empty });
            }
            finally
            {
                timer.Stop();
            }
            Xunit.Assert.True(queue.Count == 0, string.Join("|", texts));
            return texts;
        }

        private static void Answer(Form form, Queue<object> steps, List<string> texts)
        {
            if (form == null || form == pressing)
                return;
            if (form.GetType().Name == "MessageBoxForm")
            {
                texts.Add((string)form.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form));
                form.DialogResult = steps.Count > 0 && steps.Peek() is DialogResult ? (DialogResult)steps.Dequeue() : DialogResult.OK;
                return;
            }
            object step = steps.Count > 0 ? steps.Peek() : null;
            string[] values = (step as string)?.Split('|');
            List<TextBox> boxes = form.Controls.OfType<TextBox>().Where(b => b.Visible).OrderBy(b => b.TabIndex).ToList();
            if (!(step is Action<Form>) && (values == null || values.Length != boxes.Count))
            {
                texts.Add("unexpected " + form.Name);
                form.Close();
                return;
            }
            steps.Dequeue();
            if (values == null)
                ((Action<Form>)step)(form);
            else
                for (int i = 0; i < values.Length; i++)
                    boxes[i].Text = values[i];
            pressing = form;
            form.BeginInvoke(new Action(() =>
            {
                ((Button)form.AcceptButton).PerformClick();
                pressing = null;
            }));
        }
    }
}
