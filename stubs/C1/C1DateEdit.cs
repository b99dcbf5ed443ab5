// Stand-in for ComponentOne C1.Win.C1Input (not served): C1DateEdit as BindGrid.vb and Globals.vb
// use it, built on the WinForms DateTimePicker, with an empty state that the picker itself lacks.
using System;
using System.Windows.Forms;

namespace C1.Win.C1Input
{
    public enum FormatTypeEnum
    {
        ShortDate,
        LongDate,
        ShortTime,
        LongTime,
        LongDateShortTime
    }

    /// <summary>
    /// A date picker that can be empty: Value is an object, Nothing or DBNull empties it, and an
    /// empty picker reports DBNull (EmptyAsNull) or Nothing as its Value and "" as its Text.
    /// </summary>
    public class C1DateEdit : DateTimePicker
    {
        private bool _empty;
        private bool _settingValue;
        private FormatTypeEnum _formatType = FormatTypeEnum.ShortDate;

        public C1DateEdit()
        {
            ApplyFormat();
        }

        public bool EmptyAsNull { get; set; }

        public FormatTypeEnum FormatType
        {
            get { return _formatType; }
            set { _formatType = value; ApplyFormat(); }
        }

        public new object Value
        {
            get
            {
                if (_empty) return EmptyAsNull ? (object)DBNull.Value : null;
                return base.Value;
            }
            set
            {
                if (value == null || value is DBNull || (value is string && ((string)value).Trim().Length == 0))
                {
                    if (_empty) return;
                    _empty = true;
                    ApplyFormat();
                    OnValueChanged(EventArgs.Empty);
                    return;
                }
                DateTime date = value is DateTime ? (DateTime)value : Convert.ToDateTime(value);
                bool wasEmpty = _empty;
                bool sameDate = base.Value == date;
                _empty = false;
                ApplyFormat();
                _settingValue = true;
                try { base.Value = date; }
                finally { _settingValue = false; }
                // Filling an empty picker with the date it already held is a change as well.
                if (wasEmpty && sameDate) OnValueChanged(EventArgs.Empty);
            }
        }

        public override string Text
        {
            get { return _empty ? "" : base.Text; }
            set { Value = value; }
        }

        protected override void OnValueChanged(EventArgs eventargs)
        {
            // A date picked by the user fills an empty picker.
            if (_empty && !_settingValue && ContainsFocus)
            {
                _empty = false;
                ApplyFormat();
            }
            base.OnValueChanged(eventargs);
        }

        private void ApplyFormat()
        {
            if (_empty)
            {
                Format = DateTimePickerFormat.Custom;
                CustomFormat = " ";
                return;
            }
            switch (_formatType)
            {
                case FormatTypeEnum.LongDate: Format = DateTimePickerFormat.Long; break;
                case FormatTypeEnum.ShortTime: Format = DateTimePickerFormat.Custom; CustomFormat = "HH:mm"; break;
                case FormatTypeEnum.LongTime: Format = DateTimePickerFormat.Time; break;
                case FormatTypeEnum.LongDateShortTime: Format = DateTimePickerFormat.Custom; CustomFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.LongDatePattern + " HH:mm"; break;
                default: Format = DateTimePickerFormat.Short; break;
            }
        }
    }
}
