
                    <div class="input_div">
                        <div class="input-ui wid200">
                            <span class="text">Package Name</span>
                                                                                                                                                                      
                <div>
                    <div style="height: 320px">
                                                                                                                                                                                                                                                      
    <br />
    <div>
                                                                                                                                                                                                                                                                                 

<!DOCTYPE html>
<html>
<head>
    <title></title>
    <link href="../style/Main.css" rel="stylesheet" type="text/css" />
    <link href="../style/dataTable.css" rel="stylesheet" type="text/css" />
    <link href="../Style/TextBoxStyle.css" rel="stylesheet" type="text/css" />
    <link href="../Style/ApDefault.css" rel="stylesheet" type="text/css" />
    <link href="../Style/ButtonStyle.css" rel="stylesheet" type="text/css" />
    <link href="../Style/jquery.autocomplete.css" rel="stylesheet" type="text/css" />
    <script src="../node_modules/jquery/dist/jquery.min.js" type="text/javascript"></script>
    <script src="../Scripts/Common.js" type="text/javascript"></script>
</head>
<body>
                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                