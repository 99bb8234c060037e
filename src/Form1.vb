''' <summary>
''' Works as a PHP snippet browser built around one text box, which all four handlers share. On
''' load, the text box shows usage instructions and the embedded browser starts loading a page.
''' Choosing a list entry rebuilds the text box with the snippet whose Case label matches the
''' entry's text. The button copies whatever the text box holds to the clipboard, and the link label
''' opens a site outside the form. A list item only produces a snippet if its text matches a Case
''' label exactly, so renaming either side without the other silently stops that entry from working.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Runs once when the form is first shown, before the user can pick a list entry, so the
    ''' instructions are the first content the text box displays.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starting with a line break pushes the heading one line below the top edge of the text
        ' box, which gives the same top margin that snippets get from their own leading breaks.
        Dim instructions As String = vbCrLf
        instructions &= " INSTRUCTIONS:"
        instructions &= vbCrLf
        instructions &= " -------------"
        instructions &= vbCrLf
        ' The instruction text is built in pieces with explicit vbCrLf pairs because a multiline
        ' TextBox needs carriage return plus line feed to break lines; a lone line feed would not
        ' start a new line.
        instructions &= " Please click on a topic in the left side menu list,"
        instructions &= vbCrLf
        instructions &= " and the code will appear in this text input."
        ' Assigning Text replaces anything set in the designer, and these instructions stay
        ' visible until the first list selection overwrites them.
        TextBox1.Text = instructions
        ' Navigate only starts the request and returns immediately; the page arrives later inside
        ' the browser control. A slow or failed load therefore does not hold up the rest of the
        ' form.
        WebBrowser1.Navigate("http://www.vendor.example/phpamazon.html")
    End Sub

    ''' <summary>
    ''' Rebuilds the text box from scratch on every selection change, so earlier snippets or user
    ''' edits in the box are discarded rather than merged.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Two leading line breaks put a blank line above each snippet, matching the margin used by
        ' the instructions.
        Dim snippet As String = vbCrLf
        snippet &= vbCrLf
        ' ListBox1.Text is the display text of the selected item. That string is compared against
        ' each Case label, so each label doubles as the key that links a list entry to its
        ' snippet.
        Select Case ListBox1.Text

            Case "PHP Tag"
                ' The opening and closing tags are separated by two line breaks, leaving one empty
                ' line where the user can type code after pasting.
                snippet &= "<?php"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "?>"

            Case "Create a Function Which Returns Value"
                snippet &= "function phoneNumber($home, $cell) {"
                snippet &= vbCrLf
                ' Inside a Visual Basic string literal, a doubled quote produces one quote
                ' character. The displayed PHP line is therefore return "Call either $home or
                ' $cell"; with ordinary double quotes.
                snippet &= "   return ""Call either $home or $cell"";"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Escape Characters"
                ' Visual Basic string literals have no backslash escapes. The backslash sequences
                ' reach the text box exactly as typed, which is what lets this entry display PHP
                ' escape codes instead of turning them into real tabs or line breaks.
                snippet &= "\n  Linefeed"
                snippet &= vbCrLf
                snippet &= "\r  carriage Return"
                snippet &= vbCrLf
                snippet &= "\t  Horizontal Tab"
                snippet &= vbCrLf
                snippet &= "\\  Backslash"
                snippet &= vbCrLf
                snippet &= "\$  Dollar Sign"
                snippet &= vbCrLf
                ' The literal "\""" yields a backslash followed by one quote character, so the row
                ' reads \" followed by its label.
                snippet &= "\""  Double Quote"

            Case "Add Slashes"
                ' The apostrophe needs no escaping inside a Visual Basic double-quoted literal.
                ' Only the PHP-side double quotes around the value are doubled.
                snippet &= "$junk = ""Jeff's names are Paul\Kowalski"";"
                snippet &= vbCrLf
                snippet &= "print addslashes($junk); // Outputs: Jeff\'s names are Paul\\Kowalski"

            Case "Operators"
                ' Operators are written one per line with vbCrLf between rows. The last row has no
                ' break after it because the shared code after the Select adds the trailing line
                ' breaks for every snippet.
                snippet &= "+ addition"
                snippet &= vbCrLf
                snippet &= "- subtraction"
                snippet &= vbCrLf
                snippet &= "* multiplication"
                snippet &= vbCrLf
                snippet &= "/ division"
                snippet &= vbCrLf
                snippet &= "% remainder of a division"
                snippet &= vbCrLf
                snippet &= "++ incrementation"
                snippet &= vbCrLf
                snippet &= "-- decrementation"
                snippet &= vbCrLf
                snippet &= "= assigns value to variable"
                snippet &= vbCrLf
                snippet &= "== equality comparison"
                snippet &= vbCrLf
                snippet &= "!= inequality comparison"
                snippet &= vbCrLf
                snippet &= "< less than comparison"
                snippet &= vbCrLf
                snippet &= "> greater than comparison"
                snippet &= vbCrLf
                snippet &= "<= less than or equal to comparison"
                snippet &= vbCrLf
                snippet &= ">= greater than or equal to comparison"
                snippet &= vbCrLf
                snippet &= "! negation"
                snippet &= vbCrLf
                ' Each row is plain text for display; nothing here is evaluated, so symbols such
                ' as && and || carry no meaning in Visual Basic at this point.
                snippet &= "AND and"
                snippet &= vbCrLf
                snippet &= "&& and"
                snippet &= vbCrLf
                snippet &= "OR or"
                snippet &= vbCrLf
                snippet &= "|| or"
                snippet &= vbCrLf
                snippet &= ". concatenation"
                snippet &= vbCrLf
                snippet &= "XOR or not"
                snippet &= vbCrLf
                snippet &= ".= concatenates to value of variable"
                snippet &= vbCrLf
                snippet &= "+= adds to value of variable"
                snippet &= vbCrLf
                snippet &= "-= subtracts from value of variable"

            Case "Check if Array Slot is Empty"
                snippet &= "$included_contents = array();"
                snippet &= vbCrLf
                snippet &= "if (empty($included_contents[$x])){"
                snippet &= vbCrLf
                snippet &= "   $included_contents[$x] = ""Empty"";"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Assigning Value to Arrays"
                snippet &= "$var = array(); //Initializes or Resets to empty"
                snippet &= vbCrLf
                snippet &= "$var[0] = ""Jeff"";"
                snippet &= vbCrLf
                snippet &= "$var[1] = ""Mike"";"
                snippet &= vbCrLf
                ' The empty-bracket form is shown after the two numbered assignments, so in the
                ' displayed example the appended string follows index 1.
                snippet &= "$var[] = ""This string is added to the end of the array"";"
                snippet &= vbCrLf
                snippet &= "$var[""January""] = 1;"
                snippet &= vbCrLf
                snippet &= "$var[""February""] = 2;"
                snippet &= vbCrLf
                snippet &= "$var[""December""] = 12;"

            Case "Remove Duplicate Values From Arrays"
                ' Every PHP string delimiter in this literal is a doubled quote. The displayed
                ' line is an array() call mixing keyed and unkeyed green, red and blue entries.
                snippet &= "$var = array(""a"" => ""green"", ""red"", ""b"" => ""green"", ""blue"", ""red"");"
                snippet &= vbCrLf
                snippet &= "$result = array_unique($var);"

            Case "Search Array for Value and Return Key"
                snippet &= "$var = array(0 => 'car', 1 => 'truck', 2 => 'suv');"
                snippet &= vbCrLf
                snippet &= "$key = array_search('truck', $var); // $key = 1;"

            Case "Check if a Value Exists in an Array"
                snippet &= "$var = array(""car"", ""truck"", ""suv"");"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "if (in_array(""truck"", $var)) {"
                snippet &= vbCrLf
                snippet &= "    echo ""Got truck"";"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Return all Values and Index Them"
                snippet &= "$var = array(""car"" => ""Mazda"", ""truck"" => ""Ford"");"
                snippet &= vbCrLf
                snippet &= "print_r(array_values($var));"

            Case "Return Number of Elements in an Array"
                snippet &= "$var[0] = 1;"
                snippet &= vbCrLf
                snippet &= "$var[1] = 5;"
                snippet &= vbCrLf
                snippet &= "$total = count($var); // $total == 2"

            Case "Randomly Re-Order the Elements in an Array"
                ' The comma-separated values contain no spaces, so the displayed line matches the
                ' literal character for character apart from the halved quotes.
                snippet &= "$myArray = array(""car"",""truck"",""suv"",""limo"",""van"");"
                snippet &= vbCrLf
                snippet &= "shuffle($myArray);"

            Case "Printing to Screen"
                snippet &= "print ""<table><tr><td>"";"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "print ""<td>$cellcontents</td>"";"
                snippet &= vbCrLf
                snippet &= vbCrLf
                ' The "\n\n" text is passed through untouched, so the user sees the PHP escape
                ' sequence rather than two blank lines inside the text box.
                snippet &= "print nl2br(""\n\n"");"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "print ""$myteam offense by $number points"";"
                snippet &= vbCrLf
                snippet &= vbCrLf
                ' The backslash-apostrophe pairs are shown literally as part of the PHP example;
                ' Visual Basic gives the backslash no special meaning.
                snippet &= "print ""<table border=\'0\'>"";"

            Case "Adding to a Value"
                snippet &= "$var = 20;"
                snippet &= vbCrLf
                snippet &= "$var = $var + 10; //$var = 30"
                snippet &= vbCrLf
                snippet &= "$var += 10;       //$var = 30"

            Case "Rounding Up a Number"
                ' The snippet shows a value with four decimal places and then two calls, one with
                ' a precision argument and one without.
                snippet &= "$var = 162.2527;"
                snippet &= vbCrLf
                snippet &= "print round($var, 2); //Returns 162.25"
                snippet &= vbCrLf
                snippet &= "print round($var);    //Returns 162"

            Case "Generate Random Number"
                snippet &= "$n1 = rand (1, 100); //generates from 1 to 100"
                snippet &= vbCrLf
                snippet &= "$n2 = rand (50, 75); //generates from 50 to 75"

            Case "Incrementing and Decrementing a Number"
                snippet &= "$var = 20;"
                snippet &= vbCrLf
                snippet &= "$var++;    //$var = 21"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "$var = 20;"
                snippet &= vbCrLf
                snippet &= "$var--;    //$var = 19"

            Case "Casting (Convert Variable Types)"
                ' The trailing comments are part of each displayed PHP line. They use // because
                ' they are PHP text, not Visual Basic comments, which would start with an
                ' apostrophe.
                snippet &= "$var = (integer)""234fc""; //Cast to an integer = 234"
                snippet &= vbCrLf
                snippet &= "$var = (double)""234.532""; //Cast to a floating point number"
                snippet &= vbCrLf
                snippet &= "$var = (string)25041; //Cast to a string"

            Case "If Else"
                snippet &= "if ($dollars1 >= $dollars2 && $win1 == $win2){"
                snippet &= vbCrLf
                snippet &= "   print ""Goodie"";"
                snippet &= vbCrLf
                snippet &= "}"

            Case "For Loop"
                snippet &= "for ($x = 0; $x < $num; $x++){"
                snippet &= vbCrLf
                snippet &= vbCrLf
                ' Blank lines are made by two consecutive vbCrLf appends; a single append only
                ' ends the current line.
                snippet &= "   $required_contents = strip_tags($_POST[$required_elements[$x]]);"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "   if(empty($required_contents)){"
                snippet &= vbCrLf
                snippet &= "      $goback = ""yes"";"
                snippet &= vbCrLf
                snippet &= "      continue; //Terminates current iteration of a loop"
                snippet &= vbCrLf
                snippet &= "   }"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "}"

            Case "Switch"
                snippet &= "switch(expr) {"
                snippet &= vbCrLf
                snippet &= "  case expr:"
                snippet &= vbCrLf
                snippet &= "     print ""yes"";"
                snippet &= vbCrLf
                snippet &= "     break;"
                snippet &= vbCrLf
                snippet &= "  default:"
                snippet &= vbCrLf
                snippet &= "     print ""no"";"
                snippet &= vbCrLf
                snippet &= "     break;"
                snippet &= vbCrLf
                snippet &= "}"

            Case "While Loop"
                snippet &= "while(expr) {"
                snippet &= vbCrLf
                snippet &= "   //statements"
                snippet &= vbCrLf
                snippet &= "   break; //Exits the loop"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Do While Loop"
                snippet &= "do {"
                snippet &= vbCrLf
                snippet &= "   //statements"
                snippet &= vbCrLf
                snippet &= "} while(expr);"

            Case "ForEach Loop"
                snippet &= "$var = array(1, 2, 3, 4, 5);"
                snippet &= vbCrLf
                snippet &= vbCrLf
                ' The ampersand in &$value is ordinary text inside the literal, so Visual Basic
                ' does not treat it as its concatenation operator.
                snippet &= "foreach ($var as &$value) {"
                snippet &= vbCrLf
                snippet &= "    $value = $value * 2;"
                snippet &= vbCrLf
                snippet &= "}"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "// $var is now array(2, 4, 6, 8, 10)"
                snippet &= vbCrLf
                snippet &= vbCrLf
                ' This is the last line of the ForEach snippet, so no break follows it; the two
                ' shared trailing breaks close the block.
                snippet &= "unset($value); // break the reference with the last element"

            Case "Breaking a Loop"
                snippet &= "while(expr) {"
                snippet &= vbCrLf
                snippet &= "   break; //Exits the loop"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Boolean Variables"
                ' A one-line snippet gets the same two leading and two trailing breaks as longer
                ' ones, so spacing stays consistent across entries.
                snippet &= "$junk = true;"

            Case "Is a String Empty?"
                snippet &= "if(empty($background)) {"
                snippet &= vbCrLf
                ' The value is indented no further than the if line, and the text box shows it
                ' exactly as written, because indentation comes only from spaces inside the
                ' literals.
                snippet &= "$background = ""#FFFFFF"";"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Does a String Contain a Character"
                snippet &= "if (strpos($your_email, ""@"") === false){"
                snippet &= vbCrLf
                snippet &= "   print ""Please go back to the form and enter a valid email address!"";"
                snippet &= vbCrLf
                snippet &= "} elseif (strpos($your_email, ""."") === false){"
                snippet &= vbCrLf
                snippet &= "   print ""Please go back to the form and enter a valid email address!"";"
                snippet &= vbCrLf
                snippet &= "}"

            ' This label differs from "Convert String Into an Array" further down only by the word
            ' "a". They are two separate list keys with different snippets, so each list item must
            ' use the exact wording of the entry it should show.
            Case "Convert a String Into an Array"
                snippet &= "$var = ""Gives you array of all words in string"";"
                snippet &= vbCrLf
                snippet &= "$MyArray = str_word_count($var, 1);"

            Case "Get the Number of Words in a String"
                snippet &= "$num_words_in_string = str_word_count($var, 0);"

            Case "Strip Spaces/Chars From Start/End String"
                snippet &= "$email = trim($_POST['email']);"

            Case "Split String to Smaller Parts"
                snippet &= "$var = ""My Name is Jeffrey"";"
                snippet &= vbCrLf
                snippet &= "echo chunk_split($var,11,""..."");"
                snippet &= vbCrLf
                ' The literal ends in four quotes: two become the closing quote of the displayed
                ' result, and the last one ends the Visual Basic string.
                snippet &= "//returns ""My Name is...Jeffrey"""

            Case "Replace Substring With a New String"
                snippet &= "$needle = ""Eh"";"
                snippet &= vbCrLf
                snippet &= "$replacement = ""Dude"";"
                snippet &= vbCrLf
                snippet &= "$originalstring = ""What's up Eh?"";"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "$string = str_ireplace($needle, $replacement, $originalstring);"
                snippet &= vbCrLf
                snippet &= "//replaces $needle with $replacement in $originalstring"

            Case "Get Substring Counting From Start"
                snippet &= "$var = ""Jeffrey"";"
                snippet &= vbCrLf
                snippet &= "$sub = substr($var, 0, 4); //RETURNS ""Jeff"""

            Case "Get Substring Counting From End"
                snippet &= "$var = ""My name is Jeffrey Kowalski"";"
                snippet &= vbCrLf
                snippet &= "$sub = substr($var, -16, 7); //RETURNS ""Jeffrey"""

            Case "Get Substring From Start To a Character"
                snippet &= "$var = ""Welcome to Canada! Greetings!"";"
                snippet &= vbCrLf
                ' Each quoted space in the PHP code is written as a doubled quote around a space,
                ' so the displayed argument is " ".
                snippet &= "$token = strtok($var, "" "");"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "while ($token !== false) {"
                snippet &= vbCrLf
                snippet &= "  echo ""$token<br>"";"
                snippet &= vbCrLf
                snippet &= "  $token = strtok("" "");"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Send an E-Mail"
                snippet &= "$message = ""This is where the body of the email goes!"";"
                snippet &= vbCrLf
                snippet &= "$from = ""me@sample.com"";"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "mail('adwords@google.com', 'My Subject', $message, $from);"

            Case "Check Spelling of a Word"
                snippet &= "$word = ""catalyst"";"
                snippet &= vbCrLf
                snippet &= "$aspell = aspell_new(""english"");"
                ' The empty line between setup and the if block comes from the doubled vbCrLf,
                ' keeping the displayed layout separate from the logic.
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "if (!aspell_check($aspell, $word)) {"
                snippet &= vbCrLf
                snippet &= "    echo ""The word is incorrect"";"
                snippet &= vbCrLf
                snippet &= "} else {"
                snippet &= vbCrLf
                snippet &= "    echo ""The word is correct"";"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Suggest Spelling Changes For a Word"
                snippet &= "$word = ""catalyst"";"
                snippet &= vbCrLf
                snippet &= "$aspell = aspell_new(""english"");"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "if (!aspell_check($aspell, $word)) {"
                snippet &= vbCrLf
                snippet &= vbCrLf
                ' Indentation of nested PHP blocks is encoded as leading spaces in each literal.
                ' Changing the nesting means adjusting those spaces by hand.
                snippet &= "    if ($suggest = aspell_suggest($aspell, $word)) {"
                snippet &= vbCrLf
                snippet &= "        echo ""Other suggested spellings:\n"";"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "        foreach ($suggest as $i) {"
                snippet &= vbCrLf
                snippet &= "            echo ""$i<br>\n"";"
                snippet &= vbCrLf
                snippet &= "        }"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "    }"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Is a Variable Set and Not Null"
                snippet &= "if(isset($junk)) {"
                snippet &= vbCrLf
                snippet &= "   print ""Variable isn't empty or NULL"";"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Is a String Not Empty?"
                snippet &= "if(!empty($a)) {"
                snippet &= vbCrLf
                snippet &= "  echo ""\$a is not empty"";"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Get Form Data"
                snippet &= "$junk = strip_tags($_POST['email']);"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "$junk2 = strip_tags($_GET['email']);"

            Case "Calling a Function"
                snippet &= "function phoneNumber($phone) {"
                snippet &= vbCrLf
                snippet &= "echo ""My Number is $phone"";"
                snippet &= vbCrLf
                snippet &= "}"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= vbCrLf
                ' The two calls are displayed as consecutive lines after three blank-line breaks,
                ' which separate the function definition from its usage.
                snippet &= "phoneNumber(""555-555-0100"");"
                snippet &= vbCrLf
                snippet &= "phoneNumber(""555-555-0101"");"

            ' The leading dollar sign sits inside the quotes, so this is an ordinary literal label
            ' and not a Visual Basic interpolated string. The list item must start with the same
            ' dollar sign.
            Case "$_SERVER"
                snippet &= "$junk = $_SERVER['HTTP_USER_AGENT'];"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "$junk = $_SERVER['REMOTE_ADDR'];"
                snippet &= vbCrLf
                ' Each explanatory line is indented two spaces and placed on its own line below
                ' the PHP statement it describes, instead of trailing it.
                snippet &= "  //Visitor's IP Address"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "$junk = $_SERVER['HTTP_REFERER'];"
                snippet &= vbCrLf
                snippet &= "  //The page that refered visitor here"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "$junk = $_SERVER['REQUEST_METHOD'];"
                snippet &= vbCrLf
                snippet &= "  //Returns the Form submission method"
                snippet &= vbCrLf
                snippet &= "  //i.e.'GET', 'HEAD', 'POST', 'PUT'"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "$junk = $_SERVER['QUERY_STRING'];"
                snippet &= vbCrLf
                snippet &= "  //Query via which the page was accessed."

            Case "FORM Tag"
                ' The nested PHP tag inside the HTML attribute needs doubled quotes at both
                ' levels; the displayed text uses single double-quote characters throughout.
                snippet &= "<form method=""post"" action=""<?php echo htmlspecialchars($_SERVER[""PHP_SELF""]);?>"">"
                snippet &= vbCrLf
                snippet &= vbCrLf
                ' The // is part of the displayed text, not a Visual Basic comment, because it
                ' sits inside the string literal.
                snippet &= "  //Sends form data to itself, instead of different page."

            Case "Security"
                snippet &= "$junk = strip_tags($_POST['email']);"
                snippet &= vbCrLf
                snippet &= "//Strips HTML tags from string"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "$junk = htmlspecialchars($junk, ENT_QUOTES);"
                snippet &= vbCrLf
                snippet &= "//Convert special characters to HTML entities"
                snippet &= vbCrLf
                snippet &= vbCrLf
                ' This repeats the form tag line from the "FORM Tag" entry word for word. Editing
                ' one copy does not change the other.
                snippet &= "<form method=""post"" action=""<?php echo htmlspecialchars($_SERVER[""PHP_SELF""]);?>"">"
                snippet &= vbCrLf
                snippet &= vbCrLf
                ' A row of dashes marks where the standalone examples end and the fuller
                ' request-handling example begins within the same snippet.
                snippet &= "--------------------------------------------------------"
                snippet &= vbCrLf
                snippet &= "$name = """";"
                snippet &= vbCrLf
                snippet &= "$email = """";"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "if ($_SERVER[""REQUEST_METHOD""] == ""POST"") {"
                snippet &= vbCrLf
                snippet &= "   $name = SecurityCheck($_POST[""name""]);"
                snippet &= vbCrLf
                snippet &= "   $email = SecurityCheck($_POST[""email""]);"
                snippet &= vbCrLf
                snippet &= "} else if ($_SERVER[""REQUEST_METHOD""] == ""GET"") {"
                snippet &= vbCrLf
                snippet &= "   $name = SecurityCheck($_GET[""name""]);"
                snippet &= vbCrLf
                snippet &= "   $email = SecurityCheck($_GET[""email""]);"
                snippet &= vbCrLf
                snippet &= "}"
                snippet &= vbCrLf
                snippet &= vbCrLf
                ' The helper function is displayed after the code that calls it. The text box
                ' shows the order in which the lines are appended, not any execution order.
                snippet &= "function SecurityCheck($data) {"
                snippet &= vbCrLf
                snippet &= "   $data = trim($data);"
                snippet &= vbCrLf
                snippet &= "   $data = stripslashes($data);"
                snippet &= vbCrLf
                snippet &= "   $data = htmlspecialchars($data);"
                snippet &= vbCrLf
                snippet &= "   return $data;"
                snippet &= vbCrLf
                snippet &= "}"

            Case "Convert String Into an Array"
                ' Separated by an "OR" line, the two calls differ only in the delimiter argument:
                ' comma first, then a single space.
                snippet &= "$array = explode(',', $string);"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "// OR"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "$array = explode(' ', $string);"
            Case "Convert Array Into a String"
                snippet &= "$string = implode(',', $array);"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "// OR"
                snippet &= vbCrLf
                snippet &= vbCrLf
                snippet &= "$string = implode(' ', $array);"
            ' Text that matches no label returns early and leaves the text box untouched. This
            ' covers an unlisted item, and also a cleared selection, where Text is empty, so the
            ' previous snippet or the instructions stay visible.
            Case Else
                Return

        End Select

        ' Two trailing breaks are added here once, for every matched snippet, giving a blank line
        ' below the last line of code.
        snippet &= vbCrLf
        snippet &= vbCrLf

        ' The finished string replaces the whole contents of the text box in one assignment, which
        ' is also what the copy button later reads.
        TextBox1.Text = snippet

    End Sub

    ''' <summary>
    ''' Copies the current text box contents, whether they are the instructions, a snippet or the
    ''' user's own edits, since the button reads the box directly.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Clipboard.SetText throws on a null or empty string, so the guard prevents that exception
        ' when the box has been cleared. An empty box simply does nothing, with no message.
        If Not String.IsNullOrEmpty(TextBox1.Text) Then
            ' set text to clipboard
            Clipboard.SetText(TextBox1.Text, TextDataFormat.Text)

            ' Shown only after SetText returns, so the confirmation appears only once the copy
            ' call has completed without an exception.
            MessageBox.Show("You have copied the code to your clipboard!")
        End If
    End Sub

    ''' <summary>
    ''' Handles clicks anywhere on the link label's link area and does not look at which link was
    ''' clicked.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Starts the address as a separate process, so the site opens outside this form and the
        ' embedded browser's page stays as it was.
        Process.Start("http://www.vendor.example")
    End Sub
End Class
