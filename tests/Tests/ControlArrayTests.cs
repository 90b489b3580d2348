/*
 * Checks how ControlArrayUtils.getControlArray maps a container's controls named prefix, separator
 * and number into a list indexed by that number. The tests expect the list to run up to the
 * highest number found, with null in the gaps. They also expect it to skip names whose tail is not
 * all digits, to take direct children only, and to match letters regardless of case.
 */
using System.Windows.Forms;
using controlArray;
using Xunit;

namespace Tests
{
    public class ControlArrayTests
    {
        static Panel Holding(params string[] names)
        {
            var panel = new Panel();
            foreach (string name in names)
                panel.Controls.Add(new Button { Name = name });
            return panel;
        }

        [Fact]
        public void ControlsGoAtTheIndexOfTheirNumberWithGapsEmpty()
        {
            var panel = Holding("btn_3", "btn_0", "btn_5");
            var found = ControlArrayUtils.getControlArray(panel, "btn", "_");
            Assert.Equal(6, found.Count);
            Assert.Same(panel.Controls["btn_0"], found[0]);
            Assert.Same(panel.Controls["btn_3"], found[3]);
            Assert.Same(panel.Controls["btn_5"], found[5]);
            Assert.Null(found[1]);
            Assert.Null(found[4]);
        }

        [Fact]
        public void OtherNamesAndNestedControlsAreSkipped()
        {
            // Of these only btn_1 fits the pattern, and btn_4 sits in a nested panel, so the list
            // stops at index 1.
            var panel = Holding("btn_1", "btn_2a", "btn_", "btn7", "other_9");
            panel.Controls.Add(Holding("btn_4"));
            var found = ControlArrayUtils.getControlArray(panel, "btn", "_");
            Assert.Equal(2, found.Count);
            Assert.Null(found[0]);
            Assert.Same(panel.Controls["btn_1"], found[1]);
        }

        [Fact]
        public void TheMatchIgnoresCase()
        {
            var panel = Holding("BTN_X2", "Btn_x0");
            var found = ControlArrayUtils.getControlArray(panel, "btn", "_x");
            Assert.Equal(3, found.Count);
            Assert.Same(panel.Controls["Btn_x0"], found[0]);
            Assert.Same(panel.Controls["BTN_X2"], found[2]);
        }
    }
}
