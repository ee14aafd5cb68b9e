/*
 * Checks that building Master_Test's main form gives an H_Name.formMain with the expected caption.
 */
using System.Windows.Forms;
using Xunit;

public class StartTests {
    private class StartProbe : Master_Test.My.MyApplication {
        public Form CreateMainForm() {
            // OnCreateMainForm is protected, so this subclass exposes it. The test relies on the
            // call setting MainForm.
            OnCreateMainForm();
            return MainForm;
        }
    }

    [Fact]
    public void MasterTestOpensHNameFormMain() {
        Form form = new StartProbe().CreateMainForm();
        Assert.IsType<H_Name.formMain>(form);
        Assert.Equal("H-Name by ValtaRen", form.Text);
        form.Dispose();
    }
}
