/*
 * Collects a form's child controls named as a numbered series, such as "btn_0" and "btn_1", into
 * an ArrayList ordered by that number. getControlArray first scans the direct children for the
 * highest number. It then calls getControlFromName once per number from 0 up to that one, so each
 * slot rescans the whole collection. IsInteger checks every number before it is converted.
 */
using System;
using System.Windows.Forms;
using System.Collections;

namespace controlArray
{
    class ControlArrayUtils
    {

        

        /// <summary>
        /// The prefix match ignores case. With children btn_0 and btn_2, the highest index is 2 and
        /// the result is [btn_0, null, btn_2]; with no match the list is empty. Only frm.Controls
        /// is searched, not controls nested inside containers.
        /// </summary>
        public static ArrayList getControlArray(Control frm, System.String controlName, System.String separator)
        {
            short idx;
            ArrayList foundControls = new ArrayList();
            System.String sIndex;
            short intIndex = -1;


            foreach (Control control in frm.Controls)
            {
                idx = Convert.ToInt16(control.Name.ToLower().IndexOf(controlName.ToLower() + separator.ToLower()));
                if (idx == 0)
                {
                    sIndex = control.Name.Substring(controlName.Length + separator.Length);
                    if (IsInteger(sIndex) == true)
                    {
                        // A number above 32767 makes Convert.ToInt16 throw OverflowException.
                        if (Convert.ToInt16(sIndex) > intIndex)
                        {
                            intIndex = Convert.ToInt16(sIndex);
                        }
                    }
                }
            }

            if (intIndex > -1)
            {
               
               
                for (short i = 0; i <= intIndex; i++)
                {
                    Control aControl = getControlFromName(frm, controlName, i, separator);
                    foundControls.Add(aControl);
                }
            }
            return foundControls;
            
        }
        
        /// <summary>
        /// Returns the first child whose number equals index, or null when none does, which leaves
        /// a null slot in the caller's list.
        /// </summary>
        private static Control getControlFromName(Control frm, System.String controlName, short index, System.String separator)
        {
            // The number is compared by value, so a control named "btn_03" is matched as 3.
            controlName = controlName + separator;
            foreach (Control control in frm.Controls)
            {
                if (control.Name.ToLower().IndexOf(controlName.ToLower()) == 0 && IsInteger(control.Name.Substring(controlName.Length)) && Convert.ToInt16(control.Name.Substring(controlName.Length)) == index)
                {
                    return control;
                }
            }
            return null;
        }

        /// <summary>
        /// An empty string is rejected, so a control named exactly as the prefix plus separator is
        /// skipped.
        /// </summary>
        private static bool IsInteger(string Value)
        {
            if (Value == "")
            {
                return false;
            }
            foreach (char charFromString in Value)
            {
                if (char.IsDigit(charFromString) == false)
                {
                    return false;
                }
            }
            return true;
        }





    }
}
