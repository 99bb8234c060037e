''' <summary>
''' The list text in the designer and the Case labels below together form the topic table. Adding a
''' topic means adding the same string in both places, with no separator-style dashes, since dashed
''' rows are meant to be ignored.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' The instructions shown here stay in place until the first real topic is selected. Selecting
    ''' a separator row leaves them showing.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This local named Text hides the form's own Text property within this method, so the
        ' window title is never touched by these appends.
        Dim Text As String = vbCrLf
        Text &= " INSTRUCTIONS:"
        Text &= vbCrLf
        Text &= " -------------"
        Text &= vbCrLf
        Text &= " Please click on a topic in the left side menu list,"
        Text &= vbCrLf
        Text &= " and the code will appear in this text input."
        TextBox1.Text = Text
        ' Navigate returns before the page arrives, so the form appears without waiting for the
        ' network. Any load failure shows up inside WebBrowser1 rather than here.
        WebBrowser1.Navigate("http://www.vendor.example/phpamazon.html")
    End Sub

    ''' <summary>
    ''' This handler runs again on every selection change and rebuilds the snippet from scratch each
    ''' time, so no state carries over between topics.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Every snippet is framed by two line breaks before it and two after it, and the copy
        ' button copies that framing too. For example, "Boolean Variables" yields CRLF CRLF "$junk
        ' = true;" CRLF CRLF, which is 4 + 13 + 4 = 21 characters.
        Dim Text As String = vbCrLf
        Text &= vbCrLf
        ' Select Case compares strings exactly, and case matters under the default Option Compare
        ' Binary, so each label must match its ListBox1 item in the designer character for
        ' character. If an item is renamed on only one side, that item falls silently into Case
        ' Else.
        Select Case ListBox1.Text

            Case "PHP Tag"
                Text &= "<?php"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "?>"

            Case "Create a Function Which Returns Value"
                Text &= "function phoneNumber($home, $cell) {"
                Text &= vbCrLf
                ' The doubled quotes become single quotes in the output. $home and $cell stay
                ' literal, because only a $-prefixed VB literal interpolates, and this one starts
                ' with a plain quote.
                Text &= "   return ""Call either $home or $cell"";"
                Text &= vbCrLf
                Text &= "}"

            Case "Escape Characters"
                ' VB strings have no backslash escapes, so "\n" here is a backslash followed by n.
                ' The box shows the PHP escape exactly as it is typed.
                Text &= "\n  Linefeed"
                Text &= vbCrLf
                Text &= "\r  carriage Return"
                Text &= vbCrLf
                Text &= "\t  Horizontal Tab"
                Text &= vbCrLf
                Text &= "\\  Backslash"
                Text &= vbCrLf
                Text &= "\$  Dollar Sign"
                Text &= vbCrLf
                ' A doubled quote inside a VB literal yields one quote, so this line shows \"
                ' Double Quote.
                Text &= "\""  Double Quote"

            Case "Add Slashes"
                ' After the doubled quotes collapse, the box shows $junk = "Jeff's names are
                ' Paul\Kowalski"; with the backslash kept as typed.
                Text &= "$junk = ""Jeff's names are Paul\Kowalski"";"
                Text &= vbCrLf
                Text &= "print addslashes($junk); // Outputs: Jeff\'s names are Paul\\Kowalski"

            Case "Operators"
                Text &= "+ addition"
                Text &= vbCrLf
                Text &= "- subtraction"
                Text &= vbCrLf
                Text &= "* multiplication"
                Text &= vbCrLf
                Text &= "/ division"
                Text &= vbCrLf
                Text &= "% remainder of a division"
                Text &= vbCrLf
                Text &= "++ incrementation"
                Text &= vbCrLf
                Text &= "-- decrementation"
                Text &= vbCrLf
                Text &= "= assigns value to variable"
                Text &= vbCrLf
                Text &= "== equality comparison"
                Text &= vbCrLf
                Text &= "!= inequality comparison"
                Text &= vbCrLf
                Text &= "< less than comparison"
                Text &= vbCrLf
                Text &= "> greater than comparison"
                Text &= vbCrLf
                Text &= "<= less than or equal to comparison"
                Text &= vbCrLf
                Text &= ">= greater than or equal to comparison"
                Text &= vbCrLf
                Text &= "! negation"
                Text &= vbCrLf
                Text &= "AND and"
                Text &= vbCrLf
                Text &= "&& and"
                Text &= vbCrLf
                Text &= "OR or"
                Text &= vbCrLf
                Text &= "|| or"
                Text &= vbCrLf
                Text &= ". concatenation"
                Text &= vbCrLf
                Text &= "XOR or not"
                Text &= vbCrLf
                Text &= ".= concatenates to value of variable"
                Text &= vbCrLf
                Text &= "+= adds to value of variable"
                Text &= vbCrLf
                Text &= "-= subtracts from value of variable"

            Case "Check if Array Slot is Empty"
                Text &= "$included_contents = array();"
                Text &= vbCrLf
                Text &= "if (empty($included_contents[$x])){"
                Text &= vbCrLf
                Text &= "   $included_contents[$x] = ""Empty"";"
                Text &= vbCrLf
                Text &= "}"

            Case "Assigning Value to Arrays"
                Text &= "$var = array(); //Initializes or Resets to empty"
                Text &= vbCrLf
                Text &= "$var[0] = ""Jeff"";"
                Text &= vbCrLf
                Text &= "$var[1] = ""Mike"";"
                Text &= vbCrLf
                Text &= "$var[] = ""This string is added to the end of the array"";"
                Text &= vbCrLf
                Text &= "$var[""January""] = 1;"
                Text &= vbCrLf
                Text &= "$var[""February""] = 2;"
                Text &= vbCrLf
                Text &= "$var[""December""] = 12;"

            Case "Remove Duplicate Values From Arrays"
                Text &= "$var = array(""a"" => ""green"", ""red"", ""b"" => ""green"", ""blue"", ""red"");"
                Text &= vbCrLf
                Text &= "$result = array_unique($var);"

            Case "Search Array for Value and Return Key"
                Text &= "$var = array(0 => 'car', 1 => 'truck', 2 => 'suv');"
                Text &= vbCrLf
                Text &= "$key = array_search('truck', $var); // $key = 1;"

            Case "Check if a Value Exists in an Array"
                Text &= "$var = array(""car"", ""truck"", ""suv"");"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "if (in_array(""truck"", $var)) {"
                Text &= vbCrLf
                Text &= "    echo ""Got truck"";"
                Text &= vbCrLf
                Text &= "}"

            Case "Return all Values and Index Them"
                Text &= "$var = array(""car"" => ""Mazda"", ""truck"" => ""Ford"");"
                Text &= vbCrLf
                Text &= "print_r(array_values($var));"

            Case "Return Number of Elements in an Array"
                Text &= "$var[0] = 1;"
                Text &= vbCrLf
                Text &= "$var[1] = 5;"
                Text &= vbCrLf
                Text &= "$total = count($var); // $total == 2"

            Case "Randomly Re-Order the Elements in an Array"
                Text &= "$myArray = array(""car"",""truck"",""suv"",""limo"",""van"");"
                Text &= vbCrLf
                Text &= "shuffle($myArray);"

            Case "Printing to Screen"
                Text &= "print ""<table><tr><td>"";"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "print ""<td>$cellcontents</td>"";"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "print nl2br(""\n\n"");"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "print ""$myteam offense by $number points"";"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "print ""<table border=\'0\'>"";"

            Case "Adding to a Value"
                Text &= "$var = 20;"
                Text &= vbCrLf
                Text &= "$var = $var + 10; //$var = 30"
                Text &= vbCrLf
                Text &= "$var += 10;       //$var = 30"

            Case "Rounding Up a Number"
                Text &= "$var = 162.2527;"
                Text &= vbCrLf
                Text &= "print round($var, 2); //Returns 162.25"
                Text &= vbCrLf
                Text &= "print round($var);    //Returns 162"

            Case "Generate Random Number"
                Text &= "$n1 = rand (1, 100); //generates from 1 to 100"
                Text &= vbCrLf
                Text &= "$n2 = rand (50, 75); //generates from 50 to 75"

            Case "Incrementing and Decrementing a Number"
                Text &= "$var = 20;"
                Text &= vbCrLf
                Text &= "$var++;    //$var = 21"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "$var = 20;"
                Text &= vbCrLf
                Text &= "$var--;    //$var = 19"

            Case "Casting (Convert Variable Types)"
                Text &= "$var = (integer)""234fc""; //Cast to an integer = 234"
                Text &= vbCrLf
                Text &= "$var = (double)""234.532""; //Cast to a floating point number"
                Text &= vbCrLf
                Text &= "$var = (string)25041; //Cast to a string"

            Case "If Else"
                Text &= "if ($dollars1 >= $dollars2 && $win1 == $win2){"
                Text &= vbCrLf
                Text &= "   print ""Goodie"";"
                Text &= vbCrLf
                Text &= "}"

            Case "For Loop"
                Text &= "for ($x = 0; $x < $num; $x++){"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "   $required_contents = strip_tags($_POST[$required_elements[$x]]);"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "   if(empty($required_contents)){"
                Text &= vbCrLf
                Text &= "      $goback = ""yes"";"
                Text &= vbCrLf
                Text &= "      continue; //Terminates current iteration of a loop"
                Text &= vbCrLf
                Text &= "   }"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "}"

            Case "Switch"
                Text &= "switch(expr) {"
                Text &= vbCrLf
                Text &= "  case expr:"
                Text &= vbCrLf
                Text &= "     print ""yes"";"
                Text &= vbCrLf
                Text &= "     break;"
                Text &= vbCrLf
                Text &= "  default:"
                Text &= vbCrLf
                Text &= "     print ""no"";"
                Text &= vbCrLf
                Text &= "     break;"
                Text &= vbCrLf
                Text &= "}"

            Case "While Loop"
                Text &= "while(expr) {"
                Text &= vbCrLf
                Text &= "   //statements"
                Text &= vbCrLf
                Text &= "   break; //Exits the loop"
                Text &= vbCrLf
                Text &= "}"

            Case "Do While Loop"
                Text &= "do {"
                Text &= vbCrLf
                Text &= "   //statements"
                Text &= vbCrLf
                Text &= "} while(expr);"

            Case "ForEach Loop"
                Text &= "$var = array(1, 2, 3, 4, 5);"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "foreach ($var as &$value) {"
                Text &= vbCrLf
                Text &= "    $value = $value * 2;"
                Text &= vbCrLf
                Text &= "}"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "// $var is now array(2, 4, 6, 8, 10)"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "unset($value); // break the reference with the last element"

            Case "Breaking a Loop"
                Text &= "while(expr) {"
                Text &= vbCrLf
                Text &= "   break; //Exits the loop"
                Text &= vbCrLf
                Text &= "}"

            Case "Boolean Variables"
                Text &= "$junk = true;"

            Case "Is a String Empty?"
                Text &= "if(empty($background)) {"
                Text &= vbCrLf
                Text &= "$background = ""#FFFFFF"";"
                Text &= vbCrLf
                Text &= "}"

            Case "Does a String Contain a Character"
                Text &= "if (strpos($your_email, ""@"") === false){"
                Text &= vbCrLf
                Text &= "   print ""Please go back to the form and enter a valid email address!"";"
                Text &= vbCrLf
                Text &= "} elseif (strpos($your_email, ""."") === false){"
                Text &= vbCrLf
                Text &= "   print ""Please go back to the form and enter a valid email address!"";"
                Text &= vbCrLf
                Text &= "}"

            ' This label and "Convert String Into an Array" below differ only by the word "a".
            ' Each one matches its own list item, so they must be kept apart when either is
            ' edited.
            Case "Convert a String Into an Array"
                Text &= "$var = ""Gives you array of all words in string"";"
                Text &= vbCrLf
                Text &= "$MyArray = str_word_count($var, 1);"

            Case "Get the Number of Words in a String"
                Text &= "$num_words_in_string = str_word_count($var, 0);"

            Case "Strip Spaces/Chars From Start/End String"
                Text &= "$email = trim($_POST['email']);"

            Case "Split String to Smaller Parts"
                Text &= "$var = ""My Name is Jeffrey"";"
                Text &= vbCrLf
                Text &= "echo chunk_split($var,11,""..."");"
                Text &= vbCrLf
                Text &= "//returns ""My Name is...Jeffrey"""

            Case "Replace Substring With a New String"
                Text &= "$needle = ""Eh"";"
                Text &= vbCrLf
                Text &= "$replacement = ""Dude"";"
                Text &= vbCrLf
                Text &= "$originalstring = ""What's up Eh?"";"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "$string = str_ireplace($needle, $replacement, $originalstring);"
                Text &= vbCrLf
                Text &= "//replaces $needle with $replacement in $originalstring"

            Case "Get Substring Counting From Start"
                Text &= "$var = ""Jeffrey"";"
                Text &= vbCrLf
                Text &= "$sub = substr($var, 0, 4); //RETURNS ""Jeff"""

            Case "Get Substring Counting From End"
                Text &= "$var = ""My name is Jeffrey Kowalski"";"
                Text &= vbCrLf
                Text &= "$sub = substr($var, -16, 7); //RETURNS ""Jeffrey"""

            Case "Get Substring From Start To a Character"
                Text &= "$var = ""Welcome to Canada! Greetings!"";"
                Text &= vbCrLf
                Text &= "$token = strtok($var, "" "");"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "while ($token !== false) {"
                Text &= vbCrLf
                Text &= "  echo ""$token<br>"";"
                Text &= vbCrLf
                Text &= "  $token = strtok("" "");"
                Text &= vbCrLf
                Text &= "}"

            Case "Send an E-Mail"
                Text &= "$message = ""This is where the body of the email goes!"";"
                Text &= vbCrLf
                Text &= "$from = ""me@sample.com"";"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "mail('adwords@google.com', 'My Subject', $message, $from);"

            Case "Check Spelling of a Word"
                Text &= "$word = ""catalyst"";"
                Text &= vbCrLf
                Text &= "$aspell = aspell_new(""english"");"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "if (!aspell_check($aspell, $word)) {"
                Text &= vbCrLf
                Text &= "    echo ""The word is incorrect"";"
                Text &= vbCrLf
                Text &= "} else {"
                Text &= vbCrLf
                Text &= "    echo ""The word is correct"";"
                Text &= vbCrLf
                Text &= "}"

            Case "Suggest Spelling Changes For a Word"
                Text &= "$word = ""catalyst"";"
                Text &= vbCrLf
                Text &= "$aspell = aspell_new(""english"");"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "if (!aspell_check($aspell, $word)) {"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "    if ($suggest = aspell_suggest($aspell, $word)) {"
                Text &= vbCrLf
                Text &= "        echo ""Other suggested spellings:\n"";"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "        foreach ($suggest as $i) {"
                Text &= vbCrLf
                Text &= "            echo ""$i<br>\n"";"
                Text &= vbCrLf
                Text &= "        }"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "    }"
                Text &= vbCrLf
                Text &= "}"

            Case "Is a Variable Set and Not Null"
                Text &= "if(isset($junk)) {"
                Text &= vbCrLf
                Text &= "   print ""Variable isn't empty or NULL"";"
                Text &= vbCrLf
                Text &= "}"

            Case "Is a String Not Empty?"
                Text &= "if(!empty($a)) {"
                Text &= vbCrLf
                Text &= "  echo ""\$a is not empty"";"
                Text &= vbCrLf
                Text &= "}"

            Case "Get Form Data"
                Text &= "$junk = strip_tags($_POST['email']);"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "$junk2 = strip_tags($_GET['email']);"

            Case "Calling a Function"
                Text &= "function phoneNumber($phone) {"
                Text &= vbCrLf
                Text &= "echo ""My Number is $phone"";"
                Text &= vbCrLf
                Text &= "}"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "phoneNumber(""555-555-0100"");"
                Text &= vbCrLf
                Text &= "phoneNumber(""555-555-0101"");"

            ' The $ here is only a character in the topic name, which has to match the list item
            ' "$_SERVER" exactly.
            Case "$_SERVER"
                Text &= "$junk = $_SERVER['HTTP_USER_AGENT'];"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "$junk = $_SERVER['REMOTE_ADDR'];"
                Text &= vbCrLf
                Text &= "  //Visitor's IP Address"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "$junk = $_SERVER['HTTP_REFERER'];"
                Text &= vbCrLf
                Text &= "  //The page that refered visitor here"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "$junk = $_SERVER['REQUEST_METHOD'];"
                Text &= vbCrLf
                Text &= "  //Returns the Form submission method"
                Text &= vbCrLf
                Text &= "  //i.e.'GET', 'HEAD', 'POST', 'PUT'"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "$junk = $_SERVER['QUERY_STRING'];"
                Text &= vbCrLf
                Text &= "  //Query via which the page was accessed."

            Case "FORM Tag"
                ' The PHP block and the HTML attribute quotes both sit inside one VB literal.
                ' Every quote that PHP needs is therefore doubled here.
                Text &= "<form method=""post"" action=""<?php echo htmlspecialchars($_SERVER[""PHP_SELF""]);?>"">"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "  //Sends form data to itself, instead of different page."

            Case "Security"
                Text &= "$junk = strip_tags($_POST['email']);"
                Text &= vbCrLf
                Text &= "//Strips HTML tags from string"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "$junk = htmlspecialchars($junk, ENT_QUOTES);"
                Text &= vbCrLf
                Text &= "//Convert special characters to HTML entities"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "<form method=""post"" action=""<?php echo htmlspecialchars($_SERVER[""PHP_SELF""]);?>"">"
                Text &= vbCrLf
                Text &= vbCrLf
                ' This dashed line is part of the copied snippet and separates its two examples.
                ' It has nothing to do with the dashed separator items in ListBox1, which end up
                ' in Case Else.
                Text &= "--------------------------------------------------------"
                Text &= vbCrLf
                Text &= "$name = """";"
                Text &= vbCrLf
                Text &= "$email = """";"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "if ($_SERVER[""REQUEST_METHOD""] == ""POST"") {"
                Text &= vbCrLf
                Text &= "   $name = SecurityCheck($_POST[""name""]);"
                Text &= vbCrLf
                Text &= "   $email = SecurityCheck($_POST[""email""]);"
                Text &= vbCrLf
                Text &= "} else if ($_SERVER[""REQUEST_METHOD""] == ""GET"") {"
                Text &= vbCrLf
                Text &= "   $name = SecurityCheck($_GET[""name""]);"
                Text &= vbCrLf
                Text &= "   $email = SecurityCheck($_GET[""email""]);"
                Text &= vbCrLf
                Text &= "}"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "function SecurityCheck($data) {"
                Text &= vbCrLf
                Text &= "   $data = trim($data);"
                Text &= vbCrLf
                Text &= "   $data = stripslashes($data);"
                Text &= vbCrLf
                Text &= "   $data = htmlspecialchars($data);"
                Text &= vbCrLf
                Text &= "   return $data;"
                Text &= vbCrLf
                Text &= "}"

            ' This label matches "Convert String Into an Array", which is a different list item
            ' from "Convert a String Into an Array" above.
            Case "Convert String Into an Array"
                Text &= "$array = explode(',', $string);"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "// OR"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "$array = explode(' ', $string);"
            Case "Convert Array Into a String"
                Text &= "$string = implode(',', $array);"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "// OR"
                Text &= vbCrLf
                Text &= vbCrLf
                Text &= "$string = implode(' ', $array);"
            Case Else
                ' Separator rows, any unmatched item, and a cleared selection all land here,
                ' because ListBox1.Text is an empty string when nothing is selected. Returning
                ' before the assignment leaves the previous snippet or the instructions on screen
                ' instead of blanking the box.
                Return

        End Select

        ' These are the closing half of the framing started at the top of the method. They are
        ' reached only when a Case matched.
        Text &= vbCrLf
        Text &= vbCrLf

        ' Assigning the whole string replaces the box contents, including anything the user typed
        ' into it, because TextBox1 is editable.
        TextBox1.Text = Text

    End Sub

    ''' <summary>
    ''' Copies the box contents and tells the user the copy worked. An empty box does nothing and
    ''' shows no message.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Clipboard.SetText rejects an empty or Nothing string by throwing, so this check keeps an
        ' emptied box from raising an error. Whatever is in the box at click time gets copied,
        ' including the user's own edits.
        If Not String.IsNullOrEmpty(TextBox1.Text) Then
            ' set text to clipboard
            Clipboard.SetText(TextBox1.Text, TextDataFormat.Text)

            ' This line is reached only if SetText returned, because SetText throws when the
            ' clipboard cannot be opened. In that case the confirmation never appears.
            MessageBox.Show("You have copied the code to your clipboard!")
        End If
    End Sub

    ''' <summary>
    ''' Opens the vendor's home page outside the application, whereas WebBrowser1 shows a different
    ''' page from the same site inside the form.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim str As String = "http://www.vendor.example"
        ' In .NET Framework this overload hands the address to the shell, which opens it in the
        ' user's default browser instead of treating it as a program path.
        Process.Start(str)
    End Sub
End Class
