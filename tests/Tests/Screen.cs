/*
 * Lets tests reach a form's private fields and handlers by reflection, raise clicks, and run an
 * action while a timer closes each modal form it opens and gathers that form's string fields. The
 * assembly runs tests one at a time, since they share process-wide environment variables and
 * Application.OpenForms.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Tests
{
    /// <summary>Drives a screen as a user does: its private parts are reached by reflection.</summary>
    static class Screen
    {
        const BindingFlags Any = BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic;

        /// <summary>
        /// Private members of a base type are not found through a derived type, so the search
        /// climbs base types; a missing name ends in a NullReferenceException past object.
        /// </summary>
        static Type Declaring(object target, Func<Type, bool> has)
        {
            var type = target.GetType();
            while (!has(type))
                type = type.BaseType;
            return type;
        }

        public static T Get<T>(Form form, string name)
        {
            return (T)Declaring(form, t => t.GetField(name, Any) != null).GetField(name, Any).GetValue(form);
        }

        public static void Call(Form form, string handler)
        {
            Declaring(form, t => t.GetMethod(handler, Any) != null).GetMethod(handler, Any)
                .Invoke(form, new object[] { form, EventArgs.Empty });
        }

        public static void Click(Control lamp)
        {
            // OnClick is protected, so it is invoked directly; this raises Click even on controls
            // such as PictureBox, which have no PerformClick.
            typeof(Control).GetMethod("OnClick", Any).Invoke(lamp, new object[] { EventArgs.Empty });
        }

        /// <summary>Runs the action, closes each modal box that it shows, and returns the boxes' texts.</summary>
        public static List<string> Dismissing(Action action)
        {
            var texts = new List<string>();
            var timer = new Timer { Interval = 100 };
            // A Forms timer ticks on the UI thread, which a modal loop keeps pumping, so this runs
            // while the action blocks; ToArray comes first because Close changes OpenForms.
            timer.Tick += (s, e) =>
            {
                foreach (Form box in Application.OpenForms.Cast<Form>().Where(f => f.Modal).ToArray())
                {
                    texts.AddRange(box.GetType().GetFields(Any).Where(f => f.FieldType == typeof(string))
                        .Select(f => (string)f.GetValue(box)));
                    box.Close();
                }
            };
            timer.Start();
            try { action(); }
            finally { timer.Dispose(); }
            return texts;
        }
    }
}
