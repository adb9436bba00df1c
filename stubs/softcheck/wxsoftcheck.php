<?php
// Stand-in for the sign-in server (www.softcheck.example/wxsoftcheck.php). It always refuses:
// 8 means that the account is logged in elsewhere.
echo 8;
