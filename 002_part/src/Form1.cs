/*
 * Counts the letters typed into TextBox1 and lists them in Label1, and fills a ten-element array
 * with random numbers that can then be sorted ascending and shown in Label2. Button2 and Button3
 * both run Button2_Click, which tells them apart by TabIndex. Generating and sorting share the
 * numbers field, so the sort orders whatever was last generated, or all zeros before any
 * generation.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using Microsoft.VisualBasic;
using System.Windows.Forms;

namespace 数组练习
{
    public partial class Form1 : global::System.Windows.Forms.Form
    {
        /// <summary>
        /// Holds ten values; Button2_Click fills and sorts it at indices 0 to 9.
        /// </summary>
        private int[] numbers = new int[10];

        // Form 重写 Dispose，以清理组件列表。
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                    components.Dispose();
            }
            base.Dispose(disposing);
        }

        public Form1()
        {
            InitializeComponent();
        }

        private void Button1_Click(object sender, System.EventArgs e)
        {
            // One slot per letter: index 0 is A and index 25 is Z.
            int[] counts = new int[26];
            Label1.Text = "";
            int endIndex = TextBox1.Text.Length;
            // Strings.Mid is 1-based, so i runs from 1 to the text length.
            for (int i = 1; i <= endIndex; i = checked(i + 1))
            {
                string text = Strings.UCase(Strings.Mid(TextBox1.Text, i, 1));
                // Anything that is not A to Z after uppercasing is skipped.
                if (StringType.StrCmp(text, "A", false) >= 0 && StringType.StrCmp(text, "Z", false) <= 0)
                {
                    // Turns a letter code into a slot, e.g. "C" is 67, and 67 - 65 = 2.
                    int value = checked(Strings.Asc(text) - 65);
                    checked
                    {
                        counts[value] += 1;
                    }
                }
            }
            int letter = 0;
            do
            {
                // Lists only letters that occurred, e.g. "abA" yields "A=2  B=1  ".
                if (counts[letter] > 0)
                {
                    Label1.Text = string.Concat(new string[]
                    {
                        Label1.Text,
                        StringType.FromChar(Strings.Chr(checked(letter + 65))),
                        "=",
                        StringType.FromInteger(counts[letter]),
                        Strings.Space(2)
                    });
                }
                letter = checked(letter + 1);
            }
            while (letter <= 25);
        }

        private void Button2_Click(System.Object sender, System.EventArgs e)
        {
            Label2.Text = "";
            int index;
            // TabIndex 0 is Button2 (generate); TabIndex 1 is Button3 (sort).
            switch (((Button)sender).TabIndex)
            {
                case 0:
                    TextBox2.Text = "";
                    index = 0;
                    do
                    {
                        VBMath.Randomize();
                        // Rnd is below 1, so values fall from 50 to 100, e.g. 0.999 gives 99.95,
                        // rounded to 100.
                        numbers[index] = checked((int)System.Math.Round(50f + 50f * VBMath.Rnd()));
                        TextBox2.Text = TextBox2.Text + StringType.FromInteger(numbers[index]) + Strings.Space(2);
                        index = checked(index + 1);
                    } while (index <= 9);
                    return;
                case 1:
                    {
                        index = 0;
                        do
                        {
                            // Moves the smallest of positions index..9 into numbers[index] by
                            // swapping, e.g. [5,3,1] becomes [3,5,1], then [1,5,3].
                            for (int i = checked(index + 1); i <= 9; i = checked(i + 1))
                            {
                                if (numbers[i] < numbers[index])
                                {
                                    int temp = numbers[index];
                                    numbers[index] = numbers[i];
                                    numbers[i] = temp;
                                }
                            }
                            // Stops after index 8, because the last slot then already holds the
                            // largest value.
                            index = checked(index + 1);
                        } while (index <= 8);
                        index = 0;
                        do
                        {
                            Label2.Text = Label2.Text + StringType.FromInteger(numbers[index]) + Strings.Space(2);
                            index = checked(index + 1);
                        } while (index <= 9);
                        return;
                    }
            }
        }
    }
}
