using System;
using System.Text;
using System.Globalization;
using System.Collections.Specialized;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

partial class TimePickerElement
{

    // Holds the edited time and the culture's formatting information.

    private class TimeState
    {
        private TextInfo textInfo;
        private DateTimeFormatInfo dateFormat;
        internal DateTime lastDateTime;
        internal int hour;
        internal int minute;
        internal int second;
        internal bool isNull;
        internal bool isDirty;

        // Constructor which populates all the initial cached values.
        internal TimeState()
        {
            // Populate DateTimeFormatInfo and DateTime

            CultureInfo culture = CultureInfo.CurrentCulture;
            // The culture is read once. Later culture changes are not seen until SetCulture is
            // called.
            SetCulture( culture );
            SetValue( DpiHelper.GetMinCalendarDate(), true );
        }

        internal TextInfo CultureTextInfo
        {
            get
            {
                return textInfo;
            }
        }

        internal DateTimeFormatInfo DateFormat
        {
            get
            {
                return dateFormat;
            }
        }
        // Recalculates the cached DateTimeFormatInfo based on the given culture.

        internal void SetCulture( CultureInfo info )
        {
            textInfo = info.TextInfo;
            // The format info is cloned so that changes made through FormatInfo do not reach the
            // shared culture object.
            dateFormat = ( DateTimeFormatInfo ) info.DateTimeFormat.Clone();
        }

        // This assigns the value from another DateTime. This is the main method used
        // when setting the value property.

        internal void SetValue( DateTime value, bool isNullValue )
        {
            // Only hour, minute and second are taken from value; lastDateTime keeps it whole as a
            // fallback for Commit.
            SetTime( value );
            isNull = isNullValue;
            isDirty = false;
        }

        // This assigns the value of the DateTime cache from another DateTime.

        internal void SetTime( DateTime value )
        {
            hour = value.Hour;
            minute = value.Minute;
            second = value.Second;
            lastDateTime = value;
        }

        // This builds a DateTime from the cached hour, minute and second.

        internal DateTime ToDateTime()
        {
            // The date is fixed to 1 January of year 1, so only the time of day is compared or
            // stored. Fields outside their ranges (hour 0-23, minute and second 0-59) throw
            // ArgumentOutOfRangeException.
            if( isNull == false )
            {
                // Create the DateTime from scrach.

                return new DateTime( 1, 1, 1, hour, minute, second, 0 );
            }
            else
            {
                // The value is null, so return the minimum date.

                return DpiHelper.GetMinCalendarDate();
            }
        }

        // This case insensitively compares to characters.

        internal bool CharsEqual( char a, char b )
        {
            // Case-insensitive comparison uses the culture's casing rules, e.g. 'p' matches 'P'.
            return ( a == b ) || ( textInfo.ToUpper( a ) == textInfo.ToUpper( b ) );
        }
    }

    // Represents an item in the Value that can be edited separately from the other items, such as literals,
    // time separators, hours, minutes, seconds, AM/PM designator.

    private abstract class Segment
    {
        // The shared edit state.

        internal TimeState state;

        // The start index in the buffer that this item is represented by.

        internal int startIndex;

        // The length of the item in the buffer. Can be 0.

        internal int length;

        // Contains all the state flags.

        private BitVector32 flags;

        // Holds the byte mask for each item.

        private const int CurrentBit = 1;
        /// <summary>
        /// Each mask is a separate single bit, so all the flags fit in one BitVector32.
        /// </summary>
        private const int EditingBit = 2;
        private const int EditedBit = 4;
        private const int PendingDigitBit = 8;
        private const int TwentyFourHourBit = 0x0010;
        private const int PadBit = 0x0020;
        private const int PmBit = 0x0040;
        private const int ShortBit = 0x0080;

        // Write the value into the text buffer.

        internal abstract void Append( StringBuilder a );

        // Sets or retrieves whether the cursor can stop on this item.

        internal bool IsCurrent
        {
            get
            {
                return flags[CurrentBit];
            }

            set
            {
                flags[CurrentBit] = value;
            }
        }

        // Sets or retrieves whether this item is being edited.

        internal bool IsEditing
        {
            get
            {
                return flags[EditingBit];
            }

            set
            {
                flags[EditingBit] = value;
            }
        }

        // Sets or retrieves whether the value has been changed.

        internal bool IsEdited
        {
            get
            {
                return flags[EditedBit];
            }

            set
            {
                flags[EditedBit] = value;
            }
        }

        // Sets or retrieves whether a first digit is waiting for a second one.

        internal bool HasPendingDigit
        {
            get
            {
                return flags[PendingDigitBit];
            }

            set
            {
                flags[PendingDigitBit] = value;
            }
        }

        // Sets or retrieves whether hours are shown as 0 - 23.

        internal bool Uses24Hour
        {
            get
            {
                return flags[TwentyFourHourBit];
            }

            set
            {
                flags[TwentyFourHourBit] = value;
            }
        }

        // Sets or retrieves whether values below 10 get a leading zero.

        internal bool PadsWithZero
        {
            get
            {
                return flags[PadBit];
            }

            set
            {
                flags[PadBit] = value;
            }
        }

        // Sets or retrieves whether the hour is a PM hour.

        internal bool IsPm
        {
            get
            {
                return flags[PmBit];
            }

            set
            {
                flags[PmBit] = value;
            }
        }

        // Sets or retrieves whether only the first character of the designator is shown.

        internal bool ShortDesignator
        {
            get
            {
                return flags[ShortBit];
            }

            set
            {
                flags[ShortBit] = value;
            }
        }

        // Starts editing this item.

        internal virtual void Activate()
        {
            IsEditing = true;
            IsEdited = false;
            HasPendingDigit = false;
        }

        // Stops editing this item, writing the edited value back first if asked to.

        internal void Deactivate( bool commit )
        {
            // A discarding deactivate leaves the edit state as it was and throws away the
            // segment's cached value.
            if( commit == true )
                Commit( true );

            IsEditing = false;
            IsEdited = false;
            HasPendingDigit = false;
        }

        // Writes the edited value back to the shared edit state.

        internal virtual void Commit( bool reset )
        {
            if( reset == true )
                IsEdited = false;

            DateTime result;
            // The fields are rebuilt into a DateTime to check their ranges; if that throws, the
            // last accepted time is restored.
            try
            {
                result = state.ToDateTime();
            }
            catch( ArgumentOutOfRangeException )
            {
                // The time went out of bounds. Keep the last value.

                result = state.lastDateTime;
            }
            state.SetTime( result );

            HasPendingDigit = false;
        }

        // Increment() cursor edit function.

        internal virtual void Increment()
        {
        }

        // Decrement() cursor edit function.

        internal virtual void Decrement()
        {
        }

        // Preprocesses the key for acceptable input.

        internal virtual KeyPressResult HandleKeyPress( KeyPressEventArgs e )
        {
            // a means the key was ignored; KeyPress may then use it to skip to the next segment.
            return KeyPressResult.a;
        }

        // Returns true if c is the first charater in the string corresponding to this item.
        // This supports the feature where literal items can be skipped by typing the 
        // first character of the literal immediately following the item.

        internal virtual bool MatchesChar( char c )
        {
            return false;
        }
    }

    // Represents a literal in the time format. Does not edit anything, as it is just appended back to the buffer
    // when updating the text.

    private class LiteralSegment: Segment
    {
        private string text;

        internal LiteralSegment( string text )
        {
            this.text = text;
        }

        internal override void Append( StringBuilder a )
        {
            // startIndex and length are recomputed on every Append. MoveCursorByIndex and the
            // selection rely on them, so Append has to run before they are read.
            this.startIndex = a.Length;
            a.Append( text );
            this.length = a.Length - this.startIndex;
        }

        internal override bool MatchesChar( char c )
        {
            // An empty literal never matches; it can come from a pattern such as two quotes with
            // nothing between them.
            if( string.IsNullOrEmpty( text ) )
                return false;

            // Make a case-insensitive comparison between the first character of the literal and c.

            if( this.state.CharsEqual( c, text[0] ) )
                return true;

            // Skip leading whitespace and compare with the first character after it.

            if( char.IsWhiteSpace( text, 0 ) )
            {
                int textLength = text.Length;
                int index = 1;
                for( ; index < textLength && char.IsWhiteSpace( text, index ); index += 1 )
                    ;

                if( index < textLength && this.state.CharsEqual( c, this.text[index] ) )
                    return true;

            }

            return false;
        }
    }

    // Represents the time separator of the culture.

    private class SeparatorSegment: Segment
    {
        internal override void Append( StringBuilder a )
        {
            this.startIndex = a.Length;
            a.Append( this.state.DateFormat.TimeSeparator );
            this.length = a.Length - this.startIndex;
        }

        internal override bool MatchesChar( char c )
        {
            string sep = this.state.DateFormat.TimeSeparator;
            // An empty culture separator never matches.
            return !string.IsNullOrEmpty( sep ) && this.state.CharsEqual( c, sep[0] );
        }
    }

    // Represents an hour in a time format Value. Writes out 1 or 2 digits, with a leading zero when
    // padding is on. Shows either 24-hour or 12-hour values.

    private class HourSegment: Segment
    {
        // The hour value in 24-hour format.
        private int hourValue;

        // The hour value converted to 12-hour format if necessary. This is the hour value
        // written to the text buffer.

        private int displayHour;

        // If true, the hour value is displayed as 24 hour value (0 - 23). If false, the hour
        // value is displayed as a 12 hour value (1 - 12) plus AM/PM designator.

        internal HourSegment( bool uses24Hour, bool pad )
        {
            // IsCurrent makes this segment a cursor stop.
            this.Uses24Hour = uses24Hour;
            this.PadsWithZero = pad;
            this.IsCurrent = true;
        }

        // Converts the 24-hour value into the value that will be written to the text buffer.

        private void UpdateDisplayHour()
        {
            // Examples for 12-hour display: 0 shows 12 AM, 12 shows 12 PM, 13 shows 1 PM. The PM
            // flag is kept for HandleKeyPress.
            if( this.Uses24Hour == true ) // 24 hour
                this.displayHour = hourValue;
            else
            {
                // 12 hour

                if( this.hourValue < 12 )
                {
                    // AM Time.

                    this.IsPm = false;
                    this.displayHour = this.hourValue;
                }
                else
                {
                    // PM Time.

                    this.IsPm = true;
                    this.displayHour = this.hourValue - 12;
                }

                if( this.displayHour == 0 )
                    this.displayHour = 12;
            }
        }

        internal override void Append( StringBuilder a )
        {
            this.startIndex = a.Length;

            // The hour is cached while editing.

            if( IsEditing == false )
            {
                hourValue = this.state.hour;
                this.UpdateDisplayHour();
            }

            // Padding is left off during an edit, so a typed "1" shows as "1", not "01".
            if( this.IsEdited == false && this.PadsWithZero == true )
            {
                if( this.displayHour < 10 )
                    a.Append( '0' );
            }

            a.Append( this.displayHour );
            this.length = a.Length - this.startIndex;
        }

        // Invalidate the cached value when selected.
        internal override void Activate()
        {
            base.Activate();
            this.hourValue = this.state.hour;
            this.UpdateDisplayHour();
        }
        internal override void Commit( bool reset )
        {
            if( this.IsEdited == true )
            {
                // The cached hour goes into the shared state first; base.Commit may restore the
                // last valid time, and the cache is then reloaded from it.
                this.state.hour = this.hourValue;
                base.Commit( reset );
                this.hourValue = this.state.hour;

                // Invalidate the cached value when saving.
                this.UpdateDisplayHour();
            }
        }

        // Increment() cursor edit function.

        internal override void Increment()
        {
            // The spin wraps at 24 hours: 23 goes to 0 and 0 goes back to 23; the AM/PM segment
            // follows because it reads the same state.
            if( hourValue < 23 )
                this.hourValue += 1;
            else
                this.hourValue = 0;

            // If this cursor was not edited before, set Edited.

            this.IsEdited = true;
            this.state.isDirty = true;
            this.Commit( true );
        }

        // Decrement() cursor edit function.

        internal override void Decrement()
        {
            if( hourValue > 0 )
                this.hourValue -= 1;
            else
                this.hourValue = 23;

            // If this cursor was not edited before, set Edited.

            this.IsEdited = true;
            this.state.isDirty = true;
            this.Commit( true );
        }

        // Preprocess key input.

        internal override KeyPressResult HandleKeyPress( KeyPressEventArgs e )
        {
            // Default behavior.

            KeyPressResult result = KeyPressResult.b;

            bool edited = false;
            bool refresh = true;

            if( e.KeyChar >= '0' && e.KeyChar <= '9' )
            {
                int digit = e.KeyChar - '0';

                // Use the 12-hour value when applicable.

                if( this.Uses24Hour == false && hourValue > 12 )
                    hourValue -= 12;

                // Replacement value on last key value in, most of the time. Common case.

                int appended = hourValue * 10 + digit;
                bool moveNext = HasPendingDigit;

                // Either append the values in, or replacement them, depending on the state of the cursor.

                if( this.IsEdited == true && appended < 24 )
                    hourValue = appended;
                else
                {
                    hourValue = digit;

                    // Handle that case when the user says "09" to really replace 9 with 0.

                    if( digit == 0 )
                    {
                        moveNext = false;
                        HasPendingDigit = true;
                    }
                }

                this.IsEdited = true;

                // If no further digit can follow, go to the next element.

                if( moveNext == true || hourValue > 2 )
                {
                    HasPendingDigit = false;
                    result = KeyPressResult.c;
                }

                edited = true;
            }
            else if( e.KeyChar == '\b' && this.IsEdited == true )
            {
                // Allow backspace to function like it really should, i.e. trim off the last value.
                HasPendingDigit = false;

                // Backspace works on the displayed 12-hour value, e.g. 12 becomes 1. A value of 10
                // or less restores the stored hour instead.
                if( this.Uses24Hour == false )
                    hourValue = this.displayHour;

                if( hourValue > 10 )
                {
                    hourValue /= 10;
                    edited = true;
                }
                else
                {
                    // Set the cached value back to the stored value.

                    this.IsEdited = false;
                    hourValue = this.state.hour;
                }
            }
            else
            {
                // Silently ignore the key.

                refresh = false;
                result = KeyPressResult.a;
            }

            // Convert back to 24-hour if applicable, otherwise the hour won't be displayed as such.

            if( edited == true && this.Uses24Hour == false && IsPm == true && hourValue < 12 )
                hourValue += 12;

            // Update the cached state text value.

            if( refresh == true )
                this.UpdateDisplayHour();

            return result;
        }
    }

    // Represents a minute in a time format Value. Writes out 1 or 2 digits, with a leading zero when
    // padding is on. Edits arithmetically in integer edits.

    private class MinuteSegment: Segment
    {
        // Holds the cached value.

        private int minuteValue;
        internal MinuteSegment( bool pad )
        {
            this.PadsWithZero = pad;
            this.IsCurrent = true;
        }

        internal override void Append( StringBuilder a )
        {
            this.startIndex = a.Length;

            // Cached value.

            if( this.IsEditing == false )
                minuteValue = this.state.minute;

            // As for hours, padding is left off while edited, so the typed digits show as they
            // are.
            if( this.IsEdited == false && this.PadsWithZero == true && this.minuteValue < 10 )
                a.Append( '0' );

            a.Append( this.minuteValue );

            this.length = a.Length - this.startIndex;
        }

        // Invalidate the cached value when selected.

        internal override void Activate()
        {
            base.Activate();
            this.minuteValue = this.state.minute;
        }

        internal override void Commit( bool reset )
        {
            if( this.IsEdited == true )
            {
                // Same order as the hour: state first, base check, then the cache is reloaded.
                this.state.minute = this.minuteValue;
                base.Commit( reset );
                this.minuteValue = this.state.minute;
            }
        }

        // Increment() cursor edit function.

        internal override void Increment()
        {
            // Minutes wrap within 0-59 without carrying into the hour.
            if( minuteValue < 59 )
                this.minuteValue += 1;
            else
                this.minuteValue = 0;

            // If this cursor was not edited before, set Edited.

            this.IsEdited = true;
            this.state.isDirty = true;
            this.Commit( true );
        }

        // Decrement() cursor edit function.

        internal override void Decrement()
        {
            if( minuteValue > 0 )
                this.minuteValue -= 1;
            else
                this.minuteValue = 59;

            // If this cursor was not edited before, set Edited.

            this.IsEdited = true;
            this.state.isDirty = true;
            this.Commit( true );
        }

        // Preprocess key input.

        internal override KeyPressResult HandleKeyPress( KeyPressEventArgs e )
        {
            // Default behavior.

            KeyPressResult result = KeyPressResult.b;

            if( e.KeyChar >= '0' && e.KeyChar <= '9' )
            {
                int digit = e.KeyChar - '0';

                // Replacement value on last key value in, most of the time. Common case.

                int appended = minuteValue * 10 + digit;
                bool moveNext = this.HasPendingDigit;

                // Either append the values in, or replacement them, depending on the state of the cursor.

                if( this.IsEdited == true && appended < 60 )
                    minuteValue = appended;
                else
                {
                    minuteValue = digit;

                    // Handle that case when the user says "09" to really replace 9 with 0.

                    if( digit == 0 )
                    {
                        moveNext = false;
                        this.HasPendingDigit = true;
                    }
                }

                this.IsEdited = true;

                // If no further digit can follow, go to the next element.

                if( moveNext == true || minuteValue > 5 )
                {
                    this.HasPendingDigit = false;
                    result = KeyPressResult.c;
                }
            }
            else if( e.KeyChar == '\b' && this.IsEdited == true )
            {
                // Allow backspace to function like it really should, i.e. trim off the last value.

                this.HasPendingDigit = false;

                // Backspace drops the last digit, e.g. 45 gives 4. A value of 10 or less restores
                // the stored minute.
                if( minuteValue > 10 )
                    minuteValue /= 10;
                else
                {
                    // Set the cached value back to the stored value.

                    this.IsEdited = false;
                    minuteValue = this.state.minute;
                }
            }
            else
            {
                // Silently ignore the key.

                result = KeyPressResult.a;
            }

            return result;
        }
    }

    // Represents a second in a time format Value. Writes out 1 or 2 digits, with a leading zero when
    // padding is on. Edits arithmetically in integer edits.

    private class SecondSegment: Segment
    {
        // Holds the cached value.

        private int secondValue;
        internal SecondSegment( bool pad )
        {
            this.PadsWithZero = pad;
            this.IsCurrent = true;
        }

        internal override void Append( StringBuilder a )
        {
            this.startIndex = a.Length;

            // Cached value.

            if( this.IsEditing == false )
                secondValue = this.state.second;

            // Padding is left off while edited, like minutes.
            if( this.IsEdited == false && this.PadsWithZero == true && this.secondValue < 10 )
                a.Append( '0' );

            a.Append( this.secondValue );

            this.length = a.Length - this.startIndex;
        }

        // Invalidate the cached value when selected.

        internal override void Activate()
        {
            base.Activate();
            this.secondValue = this.state.second;
        }

        internal override void Commit( bool reset )
        {
            if( this.IsEdited == true )
            {
                this.state.second = this.secondValue;
                base.Commit( reset );
                this.secondValue = this.state.second;
            }
        }

        // Increment() cursor edit function.

        internal override void Increment()
        {
            // Seconds wrap within 0-59 without carrying into the minute.
            if( secondValue < 59 )
                this.secondValue += 1;
            else
                this.secondValue = 0;

            // If this cursor was not edited before, set Edited.

            this.IsEdited = true;
            this.state.isDirty = true;
            this.Commit( true );
        }

        // Decrement() cursor edit function.

        internal override void Decrement()
        {
            if( secondValue > 0 )
                this.secondValue -= 1;
            else
                this.secondValue = 59;

            // If this cursor was not edited before, set Edited.

            this.IsEdited = true;
            this.state.isDirty = true;
            this.Commit( true );
        }

        // Preprocess key input.

        internal override KeyPressResult HandleKeyPress( KeyPressEventArgs e )
        {
            // Default behavior.

            KeyPressResult result = KeyPressResult.b;

            if( e.KeyChar >= '0' && e.KeyChar <= '9' )
            {
                int digit = e.KeyChar - '0';

                // Replacement value on last key value in, most of the time. Common case.

                int appended = secondValue * 10 + digit;
                bool moveNext = this.HasPendingDigit;

                // Either append the values in, or replacement them, depending on the state of the cursor.

                if( this.IsEdited == true && appended < 60 )
                    secondValue = appended;
                else
                {
                    // Replace the value.

                    secondValue = digit;

                    // Handle that case when the user says "09" to really replace 9 with 0.

                    if( digit == 0 )
                    {
                        moveNext = false;
                        this.HasPendingDigit = true;
                    }
                }

                this.IsEdited = true;

                // If no further digit can follow, go to the next element.

                if( moveNext == true || this.secondValue > 5 )
                {
                    this.HasPendingDigit = false;
                    result = KeyPressResult.c;
                }
            }
            else if( e.KeyChar == '\b' && this.IsEdited == true )
            {
                // Allow backspace to function like it really should, i.e. trim off the last value.

                this.HasPendingDigit = false;

                // Backspace drops the last digit, e.g. 38 gives 3. A value of 10 or less restores
                // the stored second.
                if( this.secondValue > 10 )
                    this.secondValue /= 10;
                else
                {
                    // Set the cached value back to the stored value.

                    this.IsEdited = false;
                    secondValue = this.state.second;
                }
            }
            else
            {
                // Silently ignore the key.

                result = KeyPressResult.a;
            }

            return result;
        }
    }

    // Represents the AM/PM designator in a time format Value. Writes out the full designator, or only
    // its first character for "t". Switches the hour between its AM and PM value.

    private class AmPmSegment: Segment
    {
        // The value of the time in hours.

        private int hourValue;
        internal AmPmSegment( bool shortDesignator )
        {
            this.ShortDesignator = shortDesignator;
            this.IsCurrent = true;
        }

        internal override void Append( StringBuilder a )
        {
            this.startIndex = a.Length;

            // The hour is cached while editing.

            if( this.IsEditing == false )
                hourValue = this.state.hour;

            // get the designator to be used.

            DateTimeFormatInfo format = this.state.DateFormat;
            // With no AM designator in the culture, this segment adds no text and has length 0.
            if( string.IsNullOrEmpty( format.AMDesignator ) == false )
            {
                // Hours 0-11 show the AM designator and 12-23 the PM one.
                string designator = this.hourValue < 12 ? format.AMDesignator : format.PMDesignator;

                // The short format writes only the first character.

                if( this.ShortDesignator == true )
                    a.Append( designator[0] );
                else
                    a.Append( designator );
            }

            this.length = a.Length - this.startIndex;
        }

        // Invalidate the cached value when selected.

        internal override void Activate()
        {
            base.Activate();
            this.hourValue = this.state.hour;
        }

        internal override void Commit( bool reset )
        {
            if( this.IsEdited == true )
            {
                // Writing back the hour moves it by 12 in the shared state, so the hour segment
                // shows the new half of the day.
                this.state.hour = this.hourValue;
                base.Commit( reset );
                this.hourValue = this.state.hour;
            }
        }

        // Increment() cursor edit function.

        internal override void Increment()
        {
            // Up and down both toggle, e.g. 9 becomes 21 and 21 becomes 9.
            this.hourValue += ( this.hourValue < 12 ) ? 12 : -12;

            // If this cursor was not edited before, set Edited.

            this.IsEdited = true;
            this.state.isDirty = true;
            this.Commit( true );
        }

        // Decrement() cursor edit function.
        internal override void Decrement()
        {
            this.hourValue += ( this.hourValue < 12 ) ? 12 : -12;

            // If this cursor was not edited before, set Edited.

            this.IsEdited = true;
            this.state.isDirty = true;
            this.Commit( true );
        }

        // Preprocess key input.

        internal override KeyPressResult HandleKeyPress( KeyPressEventArgs e )
        {
            // 'A' and 'P' are used when the culture has no AM designator; otherwise the first
            // letters of the culture's designators are used.
            char amChar = 'A';
            char pmChar = 'P';

            DateTimeFormatInfo info = this.state.DateFormat;
            if( string.IsNullOrEmpty( info.AMDesignator ) == false )
            {
                amChar = info.AMDesignator[0];
                pmChar = info.PMDesignator[0];
            }

            KeyPressResult result = KeyPressResult.a;

            // Typing the AM letter puts the hour in 0-11 and moves the cursor on; an hour already
            // in AM stays as it is.
            if( this.state.CharsEqual( e.KeyChar, amChar ) )
            {
                if( hourValue >= 12 )
                    hourValue -= 12;
                this.IsEdited = true;

                result = KeyPressResult.c;
            }
            else if( this.state.CharsEqual( e.KeyChar, pmChar ) )
            {
                if( hourValue < 12 )
                    hourValue += 12;
                this.IsEdited = true;

                result = KeyPressResult.c;
            }
            else if( e.KeyChar == '\b' && this.IsEdited == true )
            {
                // Only backspace resets the cached value to the stored hour.

                this.IsEdited = false;
                hourValue = this.state.hour;

                result = KeyPressResult.b;
            }
            return result;
        }
    }
}
