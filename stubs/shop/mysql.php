<?php
// Stand-in for what PHP 5 gave the shop's interface file and PHP 8 lacks, loaded before it
// (auto_prepend_file): the mysql_* functions that the file calls, over mysqli, and the reading
// of a bare word in [ ] as that word.
mysqli_report(MYSQLI_REPORT_OFF);

preg_match_all('/\[([A-Za-z_]\w*)\]/', (string) @file_get_contents($_SERVER['SCRIPT_FILENAME']), $words);
foreach (array_unique($words[1]) as $word) {
    if (!defined($word)) {
        define($word, $word);
    }
}

function mysql_link($link)
{
    return $link ?? $GLOBALS['mysql_last_link'] ?? null;
}

function mysql_connect($server, $username, $password)
{
    $parts = explode(':', $server, 2);
    $link = mysqli_connect($parts[0], $username, $password, '', isset($parts[1]) ? (int) $parts[1] : 3306);
    return $GLOBALS['mysql_last_link'] = $link;
}

function mysql_select_db($database, $link = null)
{
    return mysqli_select_db(mysql_link($link), $database);
}

function mysql_query($query, $link = null)
{
    $link = mysql_link($link);
    return $link ? mysqli_query($link, $query) : false;
}

function mysql_fetch_array($result)
{
    return $result instanceof mysqli_result ? mysqli_fetch_array($result) : false;
}

function mysql_real_escape_string($string, $link = null)
{
    return mysqli_real_escape_string(mysql_link($link), $string);
}
